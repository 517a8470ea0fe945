' Holds one lookup row as a serializable object whose only own field is the Integer id. The base
' constructor takes the row, and the override reads claimcollectionwithtype_id.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimCollectionWithType

        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Serialized as ClaimCollectionWithTypeId; renaming the field leaves the contract
        ''' unchanged, but changing Name alters it.
        ''' </summary>
        <DataMember(Name:="ClaimCollectionWithTypeId")> _
        Private m_ClaimCollectionWithTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ClaimCollectionWithTypeId = dr("claimcollectionwithtype_id")
        End Sub

        Public Property ClaimCollectionWithTypeId() As Integer
            Get
                Return m_ClaimCollectionWithTypeId
            End Get

            Set(ByVal value As Integer)
                m_ClaimCollectionWithTypeId = value
            End Set
        End Property

    End Class
End Namespace
