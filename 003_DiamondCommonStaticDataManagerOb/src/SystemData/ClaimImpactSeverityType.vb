' Represents one claim impact severity type lookup row, carrying its integer id alongside the
' description data held by the base class.
Imports System.Runtime.Serialization
Namespace SystemData
    ''' <summary>
    ''' ClaimImpactSeverityType object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimImpactSeverityType
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        ''' <summary>
        ''' The serialized member name is ClaimmImpactSeverityTypeId, which differs from the
        ''' property name ClaimImpactSeverityTypeId. Consumers of the data contract see the
        ''' DataMember name, so this spelling must stay as it is to read existing data.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimmImpactSeverityTypeId")> Private m_ClaimmImpactSeverityTypeId As Integer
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
            ' CInt throws InvalidCastException if claimimpactseveritytype_id is DBNull.
            Me.ClaimImpactSeverityTypeId = CInt(dr("claimimpactseveritytype_id"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimImpactSeverityTypeId() As Integer
            Get
                Return m_ClaimmImpactSeverityTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimmImpactSeverityTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
