' Holds an experience rating type as a serializable versioned object with one integer id loaded
' from the experienceratingtype_id column.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExperienceRatingType
        Inherits GenericVersionObject

        ''' <summary>
        ''' When DataContract deserializes this object, no constructor runs, so the id comes only
        ''' from the ExperienceRatingTypeId member.
        ''' </summary>
        <DataMember(Name:="ExperienceRatingTypeId")> _
        Private m_ExperienceRatingTypeId As Integer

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
        ''' Goes through the property setter; a string "6" converts to 6, while DBNull throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ExperienceRatingTypeId = CType(dr("experienceratingtype_id"), Integer)
        End Sub


        Public Property ExperienceRatingTypeId() As Integer
            Get
                Return m_ExperienceRatingTypeId
            End Get
            Set(ByVal value As Integer)
                m_ExperienceRatingTypeId = value
            End Set
        End Property

    End Class

End Namespace
