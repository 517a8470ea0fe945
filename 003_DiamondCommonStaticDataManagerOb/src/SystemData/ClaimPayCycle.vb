' Represents one claim pay cycle lookup row, adding its integer id to the description data held by
' the base class.
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' ClaimPayCycle object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimPayCycle
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        ''' <summary>
        ''' Serialized under the DataMember Name ClaimPayCycleId. Changing that name breaks existing
        ''' serialized data.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimPayCycleId")> Private m_ClaimPayCycleId As Integer
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Takes the view's Row so this overload shares the DataRow load path.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt requires claimpaycycle_id to be non-null; DBNull throws InvalidCastException.
            Me.ClaimPayCycleId = CInt(dr("claimpaycycle_id"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimPayCycleId() As Integer
            Get
                Return m_ClaimPayCycleId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimPayCycleId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
