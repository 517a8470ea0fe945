' Represents one first-party subrogation file status lookup row as a serializable object. It adds
' only an integer id to the description data held by the base class, and fills that id from the
' row in LoadObjectSpecificFromDataRow.
Imports System.Runtime.Serialization
Namespace SystemData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimFirstPartySubroFileStatus
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        ''' <summary>
        ''' The DataMember Name, not the field name, is what the data contract uses. Renaming this
        ''' private field is harmless, but changing Name breaks compatibility with existing
        ''' serialized data.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimFirstPartySubroFileStatusId")> Private m_ClaimFirstPartySubroFileStatusId As Integer

#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Passing drv.Row hands the same DataRow to the base constructor as the DataRow
            ' overload does, so both constructors load the same way.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' CInt throws InvalidCastException when the column holds DBNull, so this id column
            ' must be non-null.
            Me.ClaimFirstPartySubroFileStatusId = CInt(dr("claimfirstpartysubrofilestatus_id"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimFirstPartySubroFileStatusId() As Integer
            Get
                Return m_ClaimFirstPartySubroFileStatusId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimFirstPartySubroFileStatusId = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
