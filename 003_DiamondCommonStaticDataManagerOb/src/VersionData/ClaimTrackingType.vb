' Holds one claim tracking type row as a serializable version object, carrying its id, a claim
' loss type id and a decimal point value. The DataRow and DataRowView constructors pass the row to
' GenericVersionObject, and the load override copies three named columns into the typed
' properties.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class ClaimTrackingType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        ''' <summary>
        ''' Only these private fields are data members, so the serializer reads and writes them
        ''' directly, and the wire names come from the Name arguments rather than from the property
        ''' names.
        ''' </summary>
        <DataMember(Name:="ClaimTrackingTypeId")> _
        Private m_ClaimTrackingTypeId As Integer
        <DataMember(Name:="ClaimLossTypeId")> _
        Private m_ClaimLossTypeId As Integer
        <DataMember(Name:="PointValue")> _
        Private m_PointValue As Decimal
#End Region

        ''' <summary>
        ''' Leaves both ids at 0 and PointValue at 0D until they are set.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Each column is assigned through late-bound conversion, so a DBNull in any of the three
        ''' columns throws InvalidCastException, and a column name missing from the table makes the
        ''' DataRow indexer throw ArgumentException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimTrackingTypeId = dr("claimtrackingtype_id")
            ClaimLossTypeId = dr("claimlosstype_id")
            PointValue = dr("point_value")
        End Sub

        ''' <summary>
        ''' Value of the ClaimTrackingTypeId
        ''' </summary>
        Public Property ClaimTrackingTypeId() As Integer
            Get
                Return m_ClaimTrackingTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimTrackingTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the ClaimLossTypeId
        ''' </summary>
        Public Property ClaimLossTypeId() As Integer
            Get
                Return m_ClaimLossTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimLossTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the PointValue
        ''' </summary>
        Public Property PointValue() As Decimal
            Get
                Return m_PointValue
            End Get
            Set(ByVal Value As Decimal)
                m_PointValue = Value
            End Set
        End Property
    End Class
End Namespace
