' Describes a notification type row: its id, its category id, a campaign number, an SMS flag and a
' store string. The override reads all of them from required columns after the constructor passes
' the row to the base class. The setters store values directly.
Imports System.Data
Imports System.Runtime.Serialization

Namespace SystemData
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class NotificationType
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"

        <DataMember(Name:="NotificationTypeId")> Private m_NotificationTypeId As Integer
        ''' <summary>
        ''' Holds a category id only; the object keeps no reference to a NotificationCategory
        ''' instance.
        ''' </summary>
        <DataMember(Name:="NotificationCategoryId")> Private m_NotificationCategoryId As Integer
        <DataMember(Name:="CampaignId")> Private m_CampaignId As Integer
        <DataMember(Name:="IsSMS")> Private m_IsSMS As Boolean
        <DataMember(Name:="Store")> Private m_Store As String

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
            NotificationTypeId = dr("notificationtype_id")
            NotificationCategoryId = dr("notificationcategory_id")
            ' Reads from the campaign_identifier column, not a campaign_id one, so a query feeding
            ' this class must supply that column name.
            CampaignId = dr("campaign_identifier")
            ' Implicit Object-to-Boolean conversion: bit or numeric 0 is False, any non-zero value
            ' is True, and DBNull throws.
            IsSMS = dr("is_sms")
            ' This is an implicit conversion to String rather than ToString(), so a NULL store
            ' throws InvalidCastException instead of yielding an empty string.
            Store = dr("store")
        End Sub

#End Region

#Region "Public properties"

        Public Property NotificationTypeId() As Integer
            Get
                Return m_NotificationTypeId
            End Get
            Set(ByVal value As Integer)
                m_NotificationTypeId = value
            End Set
        End Property

        Public Property NotificationCategoryId() As Integer
            Get
                Return m_NotificationCategoryId
            End Get
            Set(ByVal value As Integer)
                m_NotificationCategoryId = value
            End Set
        End Property

        Public Property CampaignId() As Integer
            Get
                Return m_CampaignId
            End Get
            Set(ByVal value As Integer)
                m_CampaignId = value
            End Set
        End Property

        Public Property IsSMS() As Boolean
            Get
                Return m_IsSMS
            End Get
            Set(ByVal value As Boolean)
                m_IsSMS = value
            End Set
        End Property

        Public Property Store() As String
            Get
                Return m_Store
            End Get
            Set(ByVal value As String)
                m_Store = value
            End Set
        End Property

#End Region

    End Class

End Namespace
