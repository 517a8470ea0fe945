' Maps a coverage item type to a coverage code, with a flag saying whether that code is left out
' of a total. The row-based constructors pass the row to the base class.
' LoadObjectSpecificFromDataRow copies the three columns into properties, and the fields serialize
' under their DataMember names.
Imports System.Runtime.Serialization

Namespace UICoverageData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageItemTypeCoverageCode
        Inherits UICoverageObjectBase

#Region "Private Instance Variables"
        <DataMember(Name:="UICoverageItemTypeId")> _
        Private m_UICoverageItemTypeId As Integer

        <DataMember(Name:="CoverageCodeId")> _
        Private m_CoverageCodeId As Integer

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
        ''' No defaults are substituted: an absent column throws ArgumentException, and DBNull in
        ''' any of the three columns throws InvalidCastException, with earlier assignments already
        ''' made.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UICoverageItemTypeId = CInt(dr("uicoverageitemtype_id"))
            CoverageCodeId = CInt(dr("coveragecode_id"))
            ExcludeFromTotal = Convert.ToBoolean(dr("exclude_from_total"))
        End Sub

        ''' <summary>
        ''' ExcludeFromTotal is not shown; item 12 with code 80 prints "UICoverageItemTypeId(12),
        ''' CoverageCodeId(80)".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UICoverageItemTypeId({0}), CoverageCodeId({1})",
                      UICoverageItemTypeId, CoverageCodeId)
        End Function
#End Region


#Region "Public Properties"

        Public Property UICoverageItemTypeId() As Integer
            Get
                Return m_UICoverageItemTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageItemTypeId = value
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
        ''' <summary>
        ''' False unless set, so a newly constructed link counts toward the total until loading or a
        ''' caller changes it.
        ''' </summary>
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
