' Holds one row of dependent-coverage condition data as a serializable object. A DataRow or
' DataRowView given to a constructor is passed to GenericVersionObject, and the protected
' LoadObjectSpecificFromDataRow override copies six typed columns into private fields through the
' public properties. The private fields carry the DataMember attributes, not the properties, so
' both serializers work from the same fields. ToString gives a short text of the identifying ids.
Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Both attributes apply. DataContractSerializer writes only the fields marked DataMember,
    ''' under their Name values. Binary serialization writes every field not marked NonSerialized. A
    ''' new field therefore needs a DataMember attribute to appear in the data contract.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DependentCoverageCondition
        Inherits GenericVersionObject

#Region " Constructors "
        ''' <summary>
        ''' Generic Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        '''     1/31/2007     Created
        ''' </history>
        Public Sub New()
            ' All six fields keep their defaults (0 and False) until the properties are set; this
            ' constructor reads no row.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor with datarow view
        ''' </summary>
        ''' <param name="drv">DataRowView</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        '''     1/31/2007     Created
        ''' </history>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor with datarow from a datatable
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        '''     1/31/2007     Created
        ''' </history>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Loads the datarow into the object
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        '''     1/31/2007     Created
        ''' </history>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Each column is read by name and cast with CType, so the row must carry all six
            ' columns and none may be DBNull. A missing column makes the DataRow indexer throw
            ' ArgumentException, and a DBNull value makes CType throw InvalidCastException; fields
            ' assigned before the failure stay set. For example, if coveragecode_id is DBNull, the
            ' first four ids are loaded but CoverageCodeId and IsScheduledCoverage keep their
            ' prior values.
            DependentCoverageId = CType(dr("dependentcoverage_id"), Integer)
            DependentCoverageConditionId = CType(dr("dependentcoveragecondition_id"), Integer)
            DependentCoverageConditionTypeId = CType(dr("dependentcoverageconditiontype_id"), Integer)
            CoverageExposureId = CType(dr("coverageexposure_id"), Integer)
            CoverageCodeId = CType(dr("coveragecode_id"), Integer)
            IsScheduledCoverage = CType(dr("is_scheduledcoverage"), Boolean)
        End Sub


#End Region

#Region " Properties "
        ''' <summary>
        ''' This field is serialized under the name DeductibleCoverageId, which differs from its
        ''' property name. Readers of the contract must use that name, and changing it changes the
        ''' contract.
        ''' </summary>
        <DataMember(Name:="DeductibleCoverageId")> _
        Private m_DependentCoverageId As Integer
        <DataMember(Name:="DependentCoverageConditionId")> _
        Private m_DependentCoverageConditionId As Integer
        <DataMember(Name:="DependentCoverageConditionTypeId")> _
        Private m_DependentCoverageConditionTypeId As Integer
        <DataMember(Name:="CoverageExposureId")> _
        Private m_CoverageExposureId As Integer
        <DataMember(Name:="CoverageCodeId")> _
        Private m_CoverageCodeId As Integer
        <DataMember(Name:="IsScheduledCoverage")> _
        Private m_IsScheduledCoverage As Boolean
#End Region

#Region " Public Methods "
        ''' <summary>
        ''' Returns a string representation of the object.  
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        '''     1/31/2007     Created
        ''' </history>
        Public Overrides Function ToString() As String
            ' Only the four ids are written; the condition type id and IsScheduledCoverage are
            ' left out. With ids 7, 12, 3 and 40 the result is DependentCoverageId(7),
            ' DependentCoverageConditionId(12), CoverageExposureId(3), CoverageCodeId(40).
            Return String.Format("DependentCoverageId({0}), DependentCoverageConditionId({1}), CoverageExposureId({2}), CoverageCodeId({3})", Me.DependentCoverageId, Me.DependentCoverageConditionId, Me.CoverageExposureId, Me.CoverageCodeId)
        End Function

#End Region


#Region " Public Properties "
        ''' <summary>
        ''' The properties store values as given, with no range checks. An unloaded object reports
        ''' 0.
        ''' </summary>
        Public Property DependentCoverageId() As Integer
            Get
                Return m_DependentCoverageId
            End Get
            Set(ByVal Value As Integer)
                m_DependentCoverageId = Value
            End Set
        End Property
        Public Property DependentCoverageConditionId() As Integer
            Get
                Return m_DependentCoverageConditionId
            End Get
            Set(ByVal Value As Integer)
                m_DependentCoverageConditionId = Value
            End Set
        End Property
        Public Property DependentCoverageConditionTypeId() As Integer
            Get
                Return m_DependentCoverageConditionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DependentCoverageConditionTypeId = Value
            End Set
        End Property

        Public Property CoverageExposureId() As Integer
            Get
                Return m_CoverageExposureId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageExposureId = Value
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageCodeId = Value
            End Set
        End Property

        Public Property IsScheduledCoverage() As Boolean
            Get
                Return m_IsScheduledCoverage
            End Get
            Set(ByVal Value As Boolean)
                m_IsScheduledCoverage = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
