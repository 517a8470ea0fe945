' Represents one claim litigation court type lookup row, adding its integer id to the description
' data held by the base class.
Imports System.Runtime.Serialization
Namespace SystemData

    ''' <summary>
    ''' ClaimLitigationCourtType object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimLitigationCourtType
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        ''' <summary>
        ''' Serialized under its DataMember Name, so the wire name stays fixed if the field is
        ''' renamed.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLitigationCourtTypeId")> Private m_ClaimLitigationCourtTypeId As Integer
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Takes the view's underlying Row so both row-based constructors share one load path.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt requires a non-null claimlitigationcourttype_id; DBNull throws
            ' InvalidCastException.
            Me.ClaimLitigationCourtTypeId = CInt(dr("claimlitigationcourttype_id"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimLitigationCourtTypeId() As Integer
            Get
                Return m_ClaimLitigationCourtTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimLitigationCourtTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
