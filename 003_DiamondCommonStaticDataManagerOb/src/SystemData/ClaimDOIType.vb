' Holds a claim DOI type lookup row: the base class receives the whole row, and the override reads
' claimDOItype_id into an Integer id.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimDOIType

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimDOITypeId")> _
        Private m_ClaimDOITypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' DataRow lookup by column name ignores case when there is no exact match, so this
            ' mixed-case name still finds a lowercase column.
            ClaimDOITypeId = dr("claimDOItype_id")
        End Sub

        Public Property ClaimDOITypeId() As Integer
            Get
                Return m_ClaimDOITypeId
            End Get

            Set(ByVal value As Integer)
                m_ClaimDOITypeId = value
            End Set
        End Property

    End Class
End Namespace
