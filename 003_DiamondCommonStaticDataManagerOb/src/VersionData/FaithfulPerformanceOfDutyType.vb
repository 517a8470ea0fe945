' Represents a faithful performance of duty type as a serializable versioned object that adds one
' integer id, loaded from a data row, to the base object.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FaithfulPerformanceOfDutyType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The contract name FaithfulPerformanceOfDutyTypeId governs serialized data, independent
        ''' of renames of the field or property.
        ''' </summary>
        <DataMember(Name:="FaithfulPerformanceOfDutyTypeId")> _
        Private m_FaithfulPerformanceOfDutyTypeId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The faithfulperformanceofdutytype_id column must be present and non-null; a Long beyond
        ''' Integer range throws OverflowException during CType.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.FaithfulPerformanceOfDutyTypeId = CType(dr("faithfulperformanceofdutytype_id"), Integer)
        End Sub


        Public Property FaithfulPerformanceOfDutyTypeId() As Integer
            Get
                Return m_FaithfulPerformanceOfDutyTypeId
            End Get
            Set(ByVal value As Integer)
                m_FaithfulPerformanceOfDutyTypeId = value
            End Set
        End Property

    End Class

End Namespace
