' Represents one claim payee change reason lookup row. It adds the reason id and an Enabled flag
' to the description data held by the base class, both read from the row in
' LoadObjectSpecificFromDataRow.
Imports System.Runtime.Serialization
Namespace SystemData

    ''' <summary>
    ''' claim payee change reason object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimPayeeChangeReason
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        <System.Runtime.Serialization.DataMember(Name:="ClaimPayeeChangeReasonId")> Private m_ClaimPayeeChangeReasonId As Integer
        ''' <summary>
        ''' Serialized as Enabled. It defaults to False on an object built without a row.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Enabled")> Private m_Enabled As Boolean
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Passes the view's underlying Row, so this constructor matches the DataRow one.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ClaimPayeeChangeReasonId = CInt(dr("claimpayeechangereason_id"))
            ' Convert.ToBoolean maps 0 to False and any other number to True. A DBNull enabled
            ' column throws, as does a DBNull id in the line above.
            Me.Enabled = Convert.ToBoolean(dr("enabled"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimPayeeChangeReasonId() As Integer
            Get
                Return m_ClaimPayeeChangeReasonId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimPayeeChangeReasonId = Value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal Value As Boolean)
                m_Enabled = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
