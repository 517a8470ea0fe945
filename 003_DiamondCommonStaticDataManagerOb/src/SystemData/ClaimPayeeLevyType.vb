' Represents one claim payee levy type lookup row. It holds its id and a Dscr string copied from
' the base class's Description during the row load.
Imports System.Runtime.Serialization
Namespace SystemData
    ''' <summary>
    ''' claim payee levy type
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimPayeeLevyType
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        <System.Runtime.Serialization.DataMember(Name:="ClaimPayeeLevyTypeId")> Private m_ClaimPayeeLevyTypeId As Integer
        ''' <summary>
        ''' Separate field from the base Description. It matches Description only as of the copy
        ''' made in LoadObjectSpecificFromDataRow.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Dscr")> Private m_Dscr As String
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Unwraps the view to its Row for the shared base constructor.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ClaimPayeeLevyTypeId = CInt(dr("claimpayeelevytype_id"))
            ' Copies whatever Description holds when this runs, rather than reading a dscr column.
            ' Because Dscr is a separate field, a later change to Description is not reflected
            ' here.
            Me.Dscr = Me.Description
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimPayeeLevyTypeId() As Integer
            Get
                Return m_ClaimPayeeLevyTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimPayeeLevyTypeId = value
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

#End Region

    End Class

End Namespace
