' Holds one notification reason row: its id, its type id, an enabled flag, two texts, and a day
' count with a minimum, a maximum and a flag for whether the count may change. The override reads
' every column as required. It also sets the inherited Description from dscr itself, so
' Description reflects this row. ToString returns that Description. The day values are stored as
' read, and nothing here clamps NumberOfDays into the Min/Max range.
Imports System.Data
Imports System.Runtime.Serialization


Namespace SystemData
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class NotificationReason
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"

        <DataMember(Name:="NotificationReasonId")> Private m_NotificationReasonId As Integer
        ''' <summary>
        ''' The flag is stored only; nothing in this class consults it.
        ''' </summary>
        <DataMember(Name:="Enabled")> Private m_Enabled As Boolean
        <DataMember(Name:="CustomText")> Private m_CustomText As String
        <DataMember(Name:="NumberOfDays")> Private m_NumberOfDays As Integer
        <DataMember(Name:="Message")> Private m_Message As String
        <DataMember(Name:="NotificationReasonTypeId")> Private m_NotificationReasonTypeId As Integer
        ''' <summary>
        ''' This is only a flag; the class does not block changes to NumberOfDays when it is False.
        ''' </summary>
        <DataMember(Name:="AllowNumberOfDaysToChange")> Private m_AllowNumberOfDaysToChange As Boolean
        <DataMember(Name:="MinNumberOfDays")> Private m_MinNumberOfDays As Integer
        <DataMember(Name:="MaxNumberOfDays")> Private m_MaxNumberOfDays As Integer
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
            NotificationReasonId = dr("notificationreason_id")
            Enabled = Convert.ToBoolean(dr("enabled"))
            ' Overwrites any earlier value of Description, and a DBNull dscr becomes an empty
            ' string through ToString.
            Description = dr("dscr").ToString()
            ' CustomText and Message use ToString(), so a NULL becomes an empty string, whereas
            ' the integer columns below throw on NULL.
            CustomText = dr("custom_text").ToString()
            ' Implicit Integer conversion: a stored 30 becomes 30, a Decimal 30.5 rounds to 30 by
            ' banker's rounding, and DBNull throws InvalidCastException.
            NumberOfDays = dr("number_of_days")
            Message = dr("message").ToString()
            NotificationReasonTypeId = dr("notificationreasontype_id")
            AllowNumberOfDaysToChange = Convert.ToBoolean(dr("allow_number_of_days_to_change"))
            ' Min and max are copied independently, so a row with a min above its max is stored
            ' unchanged.
            MinNumberOfDays = dr("min_number_of_days")
            MaxNumberOfDays = dr("max_number_of_days")
        End Sub

        ''' <summary>
        ''' Displays the Description that the loader took from dscr.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Description
        End Function

#End Region

#Region "Public properties"


        Public Property NotificationReasonId() As Integer
            Get
                Return m_NotificationReasonId
            End Get
            Set(ByVal value As Integer)
                m_NotificationReasonId = value
            End Set
        End Property


        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                m_Enabled = value
            End Set
        End Property


        Public Property CustomText() As String
            Get
                Return m_CustomText
            End Get
            Set(ByVal value As String)
                m_CustomText = value
            End Set
        End Property


        Public Property NumberOfDays() As Integer
            Get
                Return m_NumberOfDays
            End Get
            Set(ByVal value As Integer)
                m_NumberOfDays = value
            End Set
        End Property

        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Set(ByVal value As String)
                m_Message = value
            End Set
        End Property

        Public Property NotificationReasonTypeId() As Integer
            Get
                Return m_NotificationReasonTypeId
            End Get
            Set(ByVal value As Integer)
                m_NotificationReasonTypeId = value
            End Set
        End Property

        Public Property AllowNumberOfDaysToChange() As Boolean
            Get
                Return m_AllowNumberOfDaysToChange
            End Get
            Set(ByVal value As Boolean)
                m_AllowNumberOfDaysToChange = value
            End Set
        End Property

        Public Property MinNumberOfDays() As Integer
            Get
                Return m_MinNumberOfDays
            End Get
            Set(ByVal value As Integer)
                m_MinNumberOfDays = value
            End Set
        End Property

        Public Property MaxNumberOfDays() As Integer
            Get
                Return m_MaxNumberOfDays
            End Get
            Set(ByVal value As Integer)
                m_MaxNumberOfDays = value
            End Set
        End Property


#End Region

    End Class

End Namespace
