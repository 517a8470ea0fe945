' Describes an experience rating period type as a serializable versioned object whose only own
' value is an integer id taken from the experienceratingperiodtype_id column.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExperienceRatingPeriodType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Only the field is marked DataMember, so the id is serialized once under
        ''' ExperienceRatingPeriodTypeId.
        ''' </summary>
        <DataMember(Name:="ExperienceRatingPeriodTypeId")> _
        Private m_ExperienceRatingPeriodTypeId As Integer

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
        ''' A value of 2.5 in the column is rounded to even by CType, giving 2; a missing column
        ''' throws ArgumentException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ExperienceRatingPeriodTypeId = CType(dr("experienceratingperiodtype_id"), Integer)
        End Sub


        Public Property ExperienceRatingPeriodTypeId() As Integer
            Get
                Return m_ExperienceRatingPeriodTypeId
            End Get
            Set(ByVal value As Integer)
                m_ExperienceRatingPeriodTypeId = value
            End Set
        End Property

    End Class

End Namespace
