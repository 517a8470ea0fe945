' Maps a scheduled coverage item type to a coverage code, with a flag for leaving that code out of
' a total. It mirrors UICoverageItemTypeCoverageCode but keys on the scheduled item type id column
' and serializes that id under its own name. Rows go to the base constructors, and
' LoadObjectSpecificFromDataRow fills the three properties.
Imports System.Runtime.Serialization

Namespace UICoverageData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageScheduledCoverageItemTypeCoverageCode
        Inherits UICoverageObjectBase

#Region "Private Instance Variables"
        <DataMember(Name:="UICoverageScheduledCoverageItemTypeId")> _
        Private m_UICoverageScheduledCoverageItemTypeId As Integer

        <DataMember(Name:="CoverageCodeId")> _
        Private m_CoverageCodeId As Integer
        
        ''' <summary>
        ''' Serialized under the same name as in UICoverageItemTypeCoverageCode, keeping the two
        ''' contracts parallel.
        ''' </summary>
        <DataMember(Name:="ExcludeFromTotal")> _
        Private m_ExcludeFromTotal As Boolean
#End Region

#Region "Constructors"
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

#Region "Public Methods"
        ''' <summary>
        ''' All three columns must be present and non-null. DBNull makes CInt or Convert.ToBoolean
        ''' throw InvalidCastException, which leaves any earlier assignments in place.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UICoverageScheduledCoverageItemTypeId = CInt(dr("uicoveragescheduledcoverageitemtype_id"))
            CoverageCodeId = CInt(dr("coveragecode_id"))
            ' A numeric exclude_from_total column converts 0 to False and any other number to
            ' True.
            ExcludeFromTotal = Convert.ToBoolean(dr("exclude_from_total"))
        End Sub

        ''' <summary>
        ''' ExcludeFromTotal is not shown; scheduled item 7 with code 80 prints
        ''' "UICoverageScheduledCoverageItemTypeId(7), CoverageCodeId(80)".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UICoverageScheduledCoverageItemTypeId({0}), CoverageCodeId({1})",
                     UICoverageScheduledCoverageItemTypeId, CoverageCodeId)
        End Function
#End Region


#Region "Public Properties"

        Public Property UICoverageScheduledCoverageItemTypeId() As Integer
            Get
                Return m_UICoverageScheduledCoverageItemTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageScheduledCoverageItemTypeId = value
            End Set
        End Property
        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                m_CoverageCodeId = value
            End Set
        End Property
        Public Property ExcludeFromTotal() As Boolean
            Get
                Return m_ExcludeFromTotal
            End Get
            Set(ByVal value As Boolean)
                m_ExcludeFromTotal = value
            End Set
        End Property
#End Region
    End Class
End Namespace
