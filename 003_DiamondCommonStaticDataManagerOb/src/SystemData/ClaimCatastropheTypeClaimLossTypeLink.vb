' Represents one pairing of a catastrophe type id with a loss type id, read from a link row. The
' base class receives the row, and the override fills both ids, which are serialized under their
' DataMember names.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimCatastropheTypeClaimLossTypeLink

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimCatastropheTypeId")> _
        Private m_ClaimCatastropheTypeId As Integer

        <DataMember(Name:="ClaimLossTypeId")> _
        Private m_ClaimLossTypeId As Integer

        ''' <summary>
        ''' Leaves both ids at 0 until they are set.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Convert.ToInt32 is explicit here, unlike the implicit reads in the sibling classes:
            ' a string cell such as "12" parses to 12, and a DBNull cell throws
            ' InvalidCastException.
            ClaimCatastropheTypeId = Convert.ToInt32(dr("claimcatastrophetype_id"))
            ClaimLossTypeId = Convert.ToInt32(dr("claimlosstype_id"))
        End Sub

        Public Property ClaimCatastropheTypeId() As Integer
            Get
                Return m_ClaimCatastropheTypeId
            End Get

            Set(ByVal value As Integer)
                m_ClaimCatastropheTypeId = value
            End Set
        End Property

        Public Property ClaimLossTypeId() As Integer
            Get
                Return m_ClaimLossTypeId
            End Get

            Set(ByVal value As Integer)
                m_ClaimLossTypeId = value
            End Set
        End Property

    End Class
End Namespace
