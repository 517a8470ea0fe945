' Maps one dependent-coverage target row into a serializable object. A DataRow or DataRowView
' given to a constructor passes to GenericVersionObject. The protected
' LoadObjectSpecificFromDataRow override then copies six columns, two of them Booleans, through
' the public properties into private DataMember fields. It follows the same shape as
' DependentCoverageCondition, but it holds a target id instead of a condition id and type id, and
' it adds the DeleteEmptyScheduledCoverage flag.
Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' DataContractSerializer uses only the DataMember-marked fields and their Name values. Binary
    ''' serialization writes every non-NonSerialized field, so a field added without DataMember
    ''' still travels in binary form.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DependentCoverageTarget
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
            ' All six columns are required and read in this order. A missing column throws
            ' ArgumentException from the indexer, and a DBNull value throws InvalidCastException
            ' from CType. For example, a row lacking delete_empty_scheduledcoverage fails on the
            ' last line, after the first five properties are already set.
            Me.DependentCoverageId = CType(dr("dependentcoverage_id"), Integer)
            Me.DependentCoverageTargetId = CType(dr("dependentcoveragetarget_id"), Integer)
            Me.CoverageExposureId = CType(dr("coverageexposure_id"), Integer)
            Me.CoverageCodeId = CType(dr("coveragecode_id"), Integer)
            Me.IsScheduledCoverage = CType(dr("is_scheduledcoverage"), Boolean)
            Me.DeleteEmptyScheduledCoverage = CType(dr("delete_empty_scheduledcoverage"), Boolean)
        End Sub


#End Region

#Region " Properties "
        ''' <summary>
        ''' This field is serialized as DeductibleCoverageId, not under its property name. Contract
        ''' readers must match that name, and renaming it changes the contract.
        ''' </summary>
        <DataMember(Name:="DeductibleCoverageId")> _
        Private m_DependentCoverageId As Integer
        <DataMember(Name:="DependentCoverageTargetId")> _
        Private m_DependentCoverageTargetId As Integer
        <DataMember(Name:="CoverageExposureId")> _
        Private m_CoverageExposureId As Integer
        <DataMember(Name:="CoverageCodeId")> _
        Private m_CoverageCodeId As Integer
        <DataMember(Name:="IsScheduledCoverage")> _
        Private m_IsScheduledCoverage As Boolean
        ''' <summary>
        ''' This flag is only stored and serialized here; no code in this class reads it.
        ''' </summary>
        <DataMember(Name:="DeleteEmptyScheduledCoverage")> _
        Private m_DeleteEmptyScheduledCoverage As Boolean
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
            ' The two Boolean flags are left out. With ids 7, 21, 3 and 40 the result is
            ' DependentCoverageId(7), DependentCoverageTargetId(21), CoverageExposureId(3),
            ' CoverageCodeId(40).
            Return String.Format("DependentCoverageId({0}), DependentCoverageTargetId({1}), CoverageExposureId({2}), CoverageCodeId({3})", Me.DependentCoverageId, Me.DependentCoverageTargetId, Me.CoverageExposureId, Me.CoverageCodeId)
        End Function

#End Region


#Region " Public Properties "
        Public Property DependentCoverageId() As Integer
            Get
                Return m_DependentCoverageId
            End Get
            Set(ByVal Value As Integer)
                m_DependentCoverageId = Value
            End Set
        End Property
        Public Property DependentCoverageTargetId() As Integer
            Get
                Return m_DependentCoverageTargetId
            End Get
            Set(ByVal Value As Integer)
                m_DependentCoverageTargetId = Value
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

        ''' <summary>
        ''' Like the other properties, this setter stores the value as given. An object built
        ''' without a row reports False.
        ''' </summary>
        Public Property DeleteEmptyScheduledCoverage() As Boolean
            Get
                Return m_DeleteEmptyScheduledCoverage
            End Get
            Set(ByVal Value As Boolean)
                m_DeleteEmptyScheduledCoverage = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
