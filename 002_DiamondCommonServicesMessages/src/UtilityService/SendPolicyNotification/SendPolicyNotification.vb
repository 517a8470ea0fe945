Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace UtilityService.SendPolicyNotification
    ''' <summary>
    ''' Requests a notification for one policy with a reason and a comparison date.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' Typed as the NotificationReason enum despite the Id suffix. The enum value 0 equals the
        ''' default and is therefore never written.
        ''' </summary>
        <DataMember(Name:="NotificationReasonId", EmitDefaultValue:=False)> _
        Private m_NotificationReasonId As Enums.Notifications.NotificationReason

        Public Property NotificationReasonId() As Enums.Notifications.NotificationReason
            Get
                Return m_NotificationReasonId
            End Get
            Set(value As Enums.Notifications.NotificationReason)
                m_NotificationReasonId = value
            End Set
        End Property

        ''' <summary>
        ''' An unset Date holds DateTime.MinValue, which EmitDefaultValue omits, and the receiver
        ''' gets MinValue back, so an unset date and MinValue cannot be told apart.
        ''' </summary>
        <DataMember(Name:="CompareDate", EmitDefaultValue:=False)> _
        Private m_CompareDate As Date

        Public Property CompareDate() As Date
            Get
                Return m_CompareDate
            End Get
            Set(value As Date)
                m_CompareDate = value
            End Set
        End Property

    End Class
    ''' <summary>Response data for SendPolicyNotification.</summary>

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is omitted and reads as False on the client.
        ''' </summary>
        <DataMember(Name:="Result", EmitDefaultValue:=False)> _
        Private m_Result As Boolean

        Public Property Result() As Boolean
            Get
                Return m_Result
            End Get
            Set(value As Boolean)
                m_Result = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Message wrappers for this operation; the wrapper names are part of the contract.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SendPolicyNotification.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SendPolicyNotification.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
