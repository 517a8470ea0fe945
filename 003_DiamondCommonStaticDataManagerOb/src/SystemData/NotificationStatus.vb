' Wraps a notification status row, adding its integer id to the base description object. The
' override reads only notificationstatus_id, which must be present and non-null.
Imports System.Data
Imports System.Runtime.Serialization

Namespace SystemData
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class NotificationStatus
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"

        <DataMember(Name:="NotificationStatusId")> Private m_NotificationStatusId As Integer

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region


#Region "Public methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' An absent column raises ArgumentException from the DataRow indexer, and a NULL
            ' raises InvalidCastException during conversion.
            NotificationStatusId = dr("notificationstatus_id")
        End Sub

#End Region

#Region "Public properties"

        ''' <summary>
        ''' The setter stores the value without range checks and without any call into the base
        ''' class.
        ''' </summary>
        Public Property NotificationStatusId() As Integer
            Get
                Return m_NotificationStatusId
            End Get
            Set(ByVal value As Integer)
                m_NotificationStatusId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
