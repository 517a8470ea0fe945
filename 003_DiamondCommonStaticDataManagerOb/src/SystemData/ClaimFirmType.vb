' Holds a claim firm type lookup row with its own id and the id of a firm category, both
' serialized under their DataMember names. The base constructor takes the row, and the override
' reads the two id columns.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimFirmType

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimFirmTypeId")> _
        Private m_ClaimFirmTypeId As Integer

        <DataMember(Name:="ClaimFirmCategoryId")> _
        Private m_ClaimFirmCategoryId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ClaimFirmTypeId = dr("claimfirmtype_id")
            ' Only the category id is stored, not a category object; both id reads use implicit
            ' conversion, so a DBNull in either column throws InvalidCastException and stops the
            ' load.
            ClaimFirmCategoryId = dr("claimfirmcategory_id")
        End Sub

        Public Property ClaimFirmTypeId() As Integer
            Get
                Return m_ClaimFirmTypeId
            End Get

            Set(ByVal value As Integer)
                m_ClaimFirmTypeId = value
            End Set
        End Property

        Public Property ClaimFirmCategoryId() As Integer
            Get
                Return m_ClaimFirmCategoryId
            End Get

            Set(ByVal value As Integer)
                m_ClaimFirmCategoryId = value
            End Set
        End Property

    End Class
End Namespace
