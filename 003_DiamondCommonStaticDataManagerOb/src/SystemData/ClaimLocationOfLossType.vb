' Represents one location-of-loss type lookup row. It holds its id and a separate
' ClueLocationOfLoss string next to the base description data, and both are read from the row in
' LoadObjectSpecificFromDataRow.
Imports System.Runtime.Serialization
Namespace SystemData
    ''' <summary>
    ''' ClaimLocationOfLossType object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimLocationOfLossType
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        <System.Runtime.Serialization.DataMember(Name:="ClaimLocationOfLossTypeId")> Private m_ClaimLocationOfLossTypeId As Integer
        ''' <summary>
        ''' Kept as a plain string with no format or length check; whatever the column holds is
        ''' stored.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClueLocationOfLoss")> Private m_ClueLocationOfLoss As String

#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Reduces the view to its Row so both row constructors behave the same.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt makes the id column mandatory: DBNull throws InvalidCastException.
            Me.ClaimLocationOfLossTypeId = CInt(dr("claimlocationoflosstype_id"))
            ' ToString maps DBNull to an empty string, so this column may be null in the data
            ' without breaking the load.
            Me.ClueLocationOfLoss = dr("cluelocationofloss").ToString
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimLocationOfLossTypeId() As Integer
            Get
                Return m_ClaimLocationOfLossTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimLocationOfLossTypeId = Value
            End Set
        End Property

        Public Property ClueLocationOfLoss() As String
            Get
                Return m_ClueLocationOfLoss
            End Get
            Set(ByVal Value As String)
                m_ClueLocationOfLoss = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
