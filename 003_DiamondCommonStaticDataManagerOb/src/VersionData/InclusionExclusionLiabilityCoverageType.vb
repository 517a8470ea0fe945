' Represents an inclusion/exclusion liability coverage type as a version object with two integer
' ids: its own id and an InclusionExclusionCategoryTypeId. The constructors only call the base
' class. The row-loading override fills both ids in order through their properties. Each id is
' kept in a private field that is serialized under the property's name.
Namespace VersionData

    <Serializable(), _
      Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class InclusionExclusionLiabilityCoverageType : Inherits GenericVersionObject

#Region " Protected Data Members "
        ''' <summary>
        ''' This is the record's own id, loaded first from the row.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionLiabilityCoverageTypeId")> _
         Private m_InclusionExclusionLiabilityCoverageTypeId As Integer

        ''' <summary>
        ''' This category id is stored as a bare integer and is not checked against anything in this
        ''' class.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionCategoryTypeId")> _
         Private m_InclusionExclusionCategoryTypeId As Integer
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
            ' The value is converted to Integer with VB rules, so a Decimal 6.5 rounds to 6, and
            ' DBNull throws.
            InclusionExclusionLiabilityCoverageTypeId = dr("inclusionexclusionliabilitycoveragetype_id")
            ' This runs only if the line above did not throw. After a failure partway through, the
            ' instance holds a new own id and an old category id.
            InclusionExclusionCategoryTypeId = dr("inclusionexclusioncategorytype_id")
        End Sub

        Public Property InclusionExclusionLiabilityCoverageTypeId() As Integer
            Get
                Return Me.m_InclusionExclusionLiabilityCoverageTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionLiabilityCoverageTypeId = Value
            End Set
        End Property
        Public Property InclusionExclusionCategoryTypeId() As Integer
            Get
                Return Me.m_InclusionExclusionCategoryTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionCategoryTypeId = Value
            End Set
        End Property
    End Class
End Namespace
