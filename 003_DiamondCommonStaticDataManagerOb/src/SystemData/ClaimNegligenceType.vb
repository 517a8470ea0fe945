' Represents one claim negligence type lookup row, adding its integer id to the description data
' held by the base class.
Imports System.Runtime.Serialization
Namespace SystemData

    ''' <summary>
    ''' ClaimNegligenceType object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimNegligenceType
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        ''' <summary>
        ''' The DataMember Name fixes the serialized name independently of the field name.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimNegligenceTypeId")> Private m_ClaimNegligenceTypeId As Integer
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' The view is unwrapped to its Row, so this overload loads exactly like the DataRow
            ' one.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull or missing claimnegligencetype_id makes construction throw rather than
            ' default the id to 0.
            Me.ClaimNegligenceTypeId = CInt(dr("claimnegligencetype_id"))
        End Sub

#End Region

#Region " Properties "


        Public Property ClaimNegligenceTypeId() As Integer
            Get
                Return m_ClaimNegligenceTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimNegligenceTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
