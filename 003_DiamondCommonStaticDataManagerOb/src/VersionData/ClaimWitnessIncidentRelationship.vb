' Carries one claim witness incident relationship row as a serializable version object: its id, a
' sort order and an enabled flag. Construction from a DataRow or DataRowView goes through
' GenericVersionObject, and the load override copies the three columns into properties backed by
' the serialized private fields.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class ClaimWitnessIncidentRelationship
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        <DataMember(Name:="ClaimWitnessIncidentRelationshipId")> _
        Private m_ClaimWitnessIncidentRelationshipId As Integer
        ''' <summary>
        ''' SortOrder is only stored here. Nothing in this class sorts or checks it, so duplicate
        ''' and negative values pass through unchanged.
        ''' </summary>
        <DataMember(Name:="SortOrder")> _
        Private m_SortOrder As Integer
        <DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean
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
        ''' Three columns are read in order. A DBNull in the id or in sort_order throws
        ''' InvalidCastException, and Convert.ToBoolean turns a stored 1 into True.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimWitnessIncidentRelationshipId = dr("claimwitnessincidentrelationship_id")
            SortOrder = dr("sort_order")
            Enabled = Convert.ToBoolean(dr("enabled"))
        End Sub

        ''' <summary>
        ''' Value of the ClaimWitnessIncidentRelationshipId
        ''' </summary>
        Public Property ClaimWitnessIncidentRelationshipId() As Integer
            Get
                Return m_ClaimWitnessIncidentRelationshipId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimWitnessIncidentRelationshipId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the SortOrder
        ''' </summary>
        Public Property SortOrder() As Integer
            Get
                Return m_SortOrder
            End Get
            Set(ByVal Value As Integer)
                m_SortOrder = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the Enabled
        ''' </summary>
        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal Value As Boolean)
                m_Enabled = Value
            End Set
        End Property
    End Class
End Namespace
