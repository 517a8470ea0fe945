' Holds an extend non-ownership rating type as a serializable versioned object carrying one
' integer id taken from the extendnonownershipratingtype_id column.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExtendNonOwnershipRatingType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Serialized as ExtendNonOwnershipRatingTypeId; the property has no DataMember attribute,
        ''' so the value appears once.
        ''' </summary>
        <DataMember(Name:="ExtendNonOwnershipRatingTypeId")> _
        Private m_ExtendNonOwnershipRatingTypeId As Integer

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
        ''' The column must be present and non-null; a Long too large for Integer throws
        ''' OverflowException during CType.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ExtendNonOwnershipRatingTypeId = CType(dr("extendnonownershipratingtype_id"), Integer)
        End Sub


        Public Property ExtendNonOwnershipRatingTypeId() As Integer
            Get
                Return m_ExtendNonOwnershipRatingTypeId
            End Get
            Set(ByVal value As Integer)
                m_ExtendNonOwnershipRatingTypeId = value
            End Set
        End Property

    End Class

End Namespace
