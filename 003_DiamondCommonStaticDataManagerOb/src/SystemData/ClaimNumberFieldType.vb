' Represents one claim number field type lookup row, adding an integer id to the description data
' held by the base class.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimNumberFieldType
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        ''' <summary>
        ''' The data contract serializer writes this field under its DataMember Name,
        ''' ClaimNumberFieldTypeId.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimNumberFieldTypeId")> Private m_ClaimNumberFieldTypeId As Integer
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Uses drv.Row so both row constructors give the base the same DataRow.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The column must exist and be non-null; otherwise the indexer or CInt throws.
            Me.ClaimNumberFieldTypeId = CInt(dr("claimnumberfieldtype_id"))
        End Sub

#End Region

#Region " Properties "


        Public Property ClaimNumberFieldTypeId() As Integer
            Get
                Return m_ClaimNumberFieldTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimNumberFieldTypeId = value
            End Set
        End Property

#End Region

    End Class
End Namespace
