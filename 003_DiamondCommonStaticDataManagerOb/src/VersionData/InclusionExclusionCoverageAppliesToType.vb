' Represents an inclusion/exclusion coverage "applies to" type as a version object carrying two
' integer ids: its own and an InclusionExclusionTypeId. The constructors delegate to
' GenericVersionObject. The override reads both columns in sequence and assigns them through the
' properties to the private fields. Both fields are marked for serialization under names that
' match their properties.
Namespace VersionData
    <Serializable(), _
       Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class InclusionExclusionCoverageAppliesToType : Inherits GenericVersionObject
#Region " Protected Data Members "
        ''' <summary>
        ''' This is the record's own id. It is listed first and loaded first from the row.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionCoverageAppliesToTypeId")> _
         Private m_InclusionExclusionCoverageAppliesToTypeId As Integer
        ''' <summary>
        ''' This id sits beside the record's own id. Nothing in this class checks that it matches
        ''' any other record.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionTypeId")> _
       Private m_InclusionExclusionTypeId As Integer
#End Region

#Region "New"
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default empty constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' -----------------------------------------------------------------------------
        Public Sub New()
            MyBase.New()
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default overload to contructor accepting a DataRowView
        ''' </summary>
        ''' <param name="drv">dataset to be loaded</param>
        ''' <remarks>
        ''' </remarks>
        ''' -----------------------------------------------------------------------------
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default overload to constructor accepting DataRow
        ''' </summary>
        ''' <param name="dr">dataset to be loaded</param>
        ''' <remarks>
        ''' </remarks>
        ''' -----------------------------------------------------------------------------
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region


        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The column name is written in mixed case, which still matches a lowercase column
            ' because DataRow name lookup ignores case.
            InclusionExclusionCoverageAppliesToTypeId = dr("InclusionExclusionCoverageAppliesToType_id")
            ' This is read only after the line above succeeds. If the first conversion throws,
            ' this field keeps its earlier value, for example 0 on a new instance.
            InclusionExclusionTypeId = dr("InclusionExclusionType_id")
        End Sub

        Public Property InclusionExclusionCoverageAppliesToTypeId() As Integer
            Get
                Return Me.m_InclusionExclusionCoverageAppliesToTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionCoverageAppliesToTypeId = Value
            End Set
        End Property

        Public Property InclusionExclusionTypeId() As Integer
            Get
                Return Me.m_InclusionExclusionTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionTypeId = Value
            End Set
        End Property
    End Class
End Namespace
