' Represents one claim litigation status lookup row with its id and an IsOpen flag. Both are taken
' from the row in LoadObjectSpecificFromDataRow, on top of the description data held by the base
' class.
Imports System.Runtime.Serialization
Namespace SystemData
    ''' <summary>
    ''' ClaimLitigationStatus object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimLitigationStatus
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        <System.Runtime.Serialization.DataMember(Name:="ClaimLitigationStatusId")> Private m_ClaimLitigationStatusId As Integer
        ''' <summary>
        ''' Serialized as IsOpen. It defaults to False on an object built without a row.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IsOpen")> private m_IsOpen As Boolean

#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Passes the view's Row to the base, so loading matches the DataRow constructor.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ClaimLitigationStatusId = CInt(dr("claimlitigationstatus_id"))
            ' Convert.ToBoolean reads a bit or numeric is_open: 1 gives True and 0 gives False.
            ' DBNull throws InvalidCastException, so the column must be filled.
            Me.IsOpen = Convert.ToBoolean(dr("is_open"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimLitigationStatusId() As Integer
            Get
                Return m_ClaimLitigationStatusId
            End Get
            Set(ByVal value As Integer)
                m_ClaimLitigationStatusId = value
            End Set
        End Property

        Public Property IsOpen() As Boolean
            Get
                Return m_IsOpen
            End Get
            Set(ByVal value As Boolean)
                m_IsOpen = value
            End Set
        End Property


#End Region

    End Class

End Namespace
