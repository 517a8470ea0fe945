' Represents one multiple-party payee role lookup row. It holds its id, an Enabled flag, and a
' Dscr string that mirrors the Description set from the same row. LoadObjectSpecificFromDataRow
' fills all of them, setting Description before copying it into Dscr.
Imports System.Runtime.Serialization
Namespace SystemData

    ''' <summary>
    ''' ClaimPayeeMultiplePartyPayeeRole object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimPayeeMultiplePartyPayeeRole
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        <System.Runtime.Serialization.DataMember(Name:="ClaimPayeeMultiplePartyPayeeRoleId")> Private m_ClaimPayeeMultiplePartyPayeeRoleId As Integer
        ''' <summary>
        ''' Holds a copy of Description taken during the row load. Setting either property afterward
        ''' leaves the other unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Dscr")> Private m_Dscr As String
        <System.Runtime.Serialization.DataMember(Name:="Enabled")> Private m_Enabled As Boolean

#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Passes the view's Row so this overload loads the same way as the DataRow one.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ClaimPayeeMultiplePartyPayeeRoleId = CInt(dr("claimpayeemultiplepartypayeerole_id"))
            ' Sets the base Description from the dscr column itself. ToString turns DBNull into an
            ' empty string rather than throwing.
            Me.Description = dr("dscr").ToString
            ' Must run after the line above. If the two lines were reversed, Dscr would copy the
            ' Description value held before this row was applied.
            Me.Dscr = Me.Description
            ' Convert.ToBoolean throws on a DBNull enabled column; a value of 1 gives True and 0
            ' gives False.
            Me.Enabled = Convert.ToBoolean(dr("enabled"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimPayeeMultiplePartyPayeeRoleId() As Integer
            Get
                Return m_ClaimPayeeMultiplePartyPayeeRoleId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimPayeeMultiplePartyPayeeRoleId = Value
            End Set
        End Property

        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal Value As String)
                m_Dscr = Value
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
