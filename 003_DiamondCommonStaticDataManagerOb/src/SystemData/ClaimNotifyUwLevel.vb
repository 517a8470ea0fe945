' Represents one claim notify UW level lookup row, adding its integer id to the description data
' held by the base class.
Imports System.Runtime.Serialization
Namespace SystemData

    ''' <summary>
    ''' ClaimNotifyUwLevel object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimNotifyUwLevel
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        ''' <summary>
        ''' Serialized as ClaimNotifyUwLevelId. It is 0 until set, whether by a row load or through
        ''' the property.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimNotifyUwLevelId")> Private m_ClaimNotifyUwLevelId As Integer
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Hands the view's underlying Row to the base so this path matches the DataRow
            ' constructor.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt throws InvalidCastException when claimnotifyuwlevel_id is DBNull.
            Me.ClaimNotifyUwLevelId = CInt(dr("claimnotifyuwlevel_id"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimNotifyUwLevelId() As Integer
            Get
                Return m_ClaimNotifyUwLevelId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimNotifyUwLevelId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
