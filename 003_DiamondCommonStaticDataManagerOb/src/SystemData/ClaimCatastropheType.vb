' Wraps a catastrophe type lookup row: the base class takes the row, and the override copies
' claimcatastrophetype_id into an Integer that is serialized as ClaimCatastropheTypeId.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimCatastropheType

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimCatastropheTypeId")> _
        Private m_ClaimCatastropheTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Passes drv.Row so that a view and its underlying row go through the same base
            ' constructor; a Nothing view throws NullReferenceException before the base
            ' constructor runs.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ClaimCatastropheTypeId = dr("claimcatastrophetype_id")
        End Sub

        Public Property ClaimCatastropheTypeId() As Integer
            Get
                Return m_ClaimCatastropheTypeId
            End Get

            Set(ByVal value As Integer)
                m_ClaimCatastropheTypeId = value
            End Set
        End Property

    End Class
End Namespace
