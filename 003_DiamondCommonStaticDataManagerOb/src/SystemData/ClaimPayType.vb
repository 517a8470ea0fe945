' Represents one claim pay type lookup row with its id, a short description, an IsPayment flag and
' an Enabled flag. All four are filled from the row in LoadObjectSpecificFromDataRow, next to the
' description data held by the base class.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimPayType
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        <System.Runtime.Serialization.DataMember(Name:="ClaimPayTypeId")> Private m_ClaimPayTypeId As Integer
        ''' <summary>
        ''' A second, shorter text kept apart from the base description, serialized as
        ''' ShortDescription.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ShortDescription")> Private m_ShortDescription As String
        <System.Runtime.Serialization.DataMember(Name:="IsPayment")> Private m_IsPayment As Boolean
        <System.Runtime.Serialization.DataMember(Name:="Enabled")> Private m_Enabled As Boolean
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Unwraps the view to its Row so both row constructors load identically.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ClaimPayTypeId = CInt(dr("claimpaytype_id"))
            ' ToString turns a DBNull short_dscr into an empty string, so this column can be null
            ' without failing the load. The id and the two flags cannot.
            Me.ShortDescription = dr("short_dscr").ToString()
            ' Convert.ToBoolean: a numeric is_payment of 1 gives True and 0 gives False. DBNull
            ' throws InvalidCastException.
            Me.IsPayment = Convert.ToBoolean(dr("is_payment"))
            Me.Enabled = Convert.ToBoolean(dr("enabled"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimPayTypeId() As Integer
            Get
                Return m_ClaimPayTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimPayTypeId = Value
            End Set
        End Property

        Public Property ShortDescription() As String
            Get
                Return m_ShortDescription
            End Get
            Set(ByVal value As String)
                m_ShortDescription = Value
            End Set
        End Property

        ''' <summary>
        ''' Only stores the flag read from is_payment; no other member of this class reads it.
        ''' </summary>
        Public Property IsPayment() As Boolean
            Get
                Return m_IsPayment
            End Get
            Set(ByVal value As Boolean)
                m_IsPayment = value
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
