' Represents an experience rating period status type as a serializable versioned object carrying
' one integer id read from a data row.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExperienceRatingPeriodStatusType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The contract name ExperienceRatingPeriodStatusTypeId fixes the serialized element name,
        ''' independent of later field or property renames.
        ''' </summary>
        <DataMember(Name:="ExperienceRatingPeriodStatusTypeId")> _
        Private m_ExperienceRatingPeriodStatusTypeId As Integer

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
        ''' Assigns through the property setter rather than the field; a DBNull in
        ''' experienceratingperiodstatustype_id throws InvalidCastException instead of storing 0.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ExperienceRatingPeriodStatusTypeId = CType(dr("experienceratingperiodstatustype_id"), Integer)
        End Sub


        Public Property ExperienceRatingPeriodStatusTypeId() As Integer
            Get
                Return m_ExperienceRatingPeriodStatusTypeId
            End Get
            Set(ByVal value As Integer)
                m_ExperienceRatingPeriodStatusTypeId = value
            End Set
        End Property

    End Class

End Namespace
