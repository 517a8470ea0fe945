' Represents one claim litigation closure type lookup row, adding its integer id to the
' description data held by the base class.
Imports System.Runtime.Serialization
Namespace SystemData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimLitigationClosureType
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        ''' <summary>
        ''' The data contract serializer writes only fields marked DataMember. This id is the one
        ''' member this class adds.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLitigationClosureTypeId")> Private m_ClaimLitigationClosureTypeId As Integer
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A missing or DBNull claimlitigationclosuretype_id makes the load throw rather than
            ' leave the id at 0.
            Me.ClaimLitigationClosureTypeId = CInt(dr("claimlitigationclosuretype_id"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimLitigationClosureTypeId() As Integer
            Get
                Return m_ClaimLitigationClosureTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimLitigationClosureTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
