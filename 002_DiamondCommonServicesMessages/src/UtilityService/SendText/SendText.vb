Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Printing
Namespace UtilityService.SendText

    ''' <summary>
    ''' Holds one text message: sender, receiver and phone number, the text, and optional claim,
    ''' policy, form, notification and print-distribution context. Every field is Protected and is
    ''' omitted from the message when left at its default.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' Login domain and name travel as plain strings; Nothing drops either one from the
        ''' message.
        ''' </summary>
        <DataMember(Name:="LoginDomain", EmitDefaultValue:=False)> _
        Protected m_LoginDomain As String

        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        Protected m_LoginName As String

        ''' <summary>
        ''' Display strings for the sending side, carried as given; nothing here checks them against
        ''' FromUsersId.
        ''' </summary>
        <DataMember(Name:="CompanyName", EmitDefaultValue:=False)> _
        Protected m_CompanyName As String

        <DataMember(Name:="FromUserFullName", EmitDefaultValue:=False)> _
        Protected m_FromUserFullName As String

        ''' <summary>
        ''' The sender's user id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="FromUsersId", EmitDefaultValue:=False)> _
        Protected m_FromUsersId As Integer

        ''' <summary>
        ''' Receiver name and phone number are free strings, and no format check on the number
        ''' happens in this class.
        ''' </summary>
        <DataMember(Name:="ReceiverName", EmitDefaultValue:=False)> _
        Protected m_ReceiverName As String

        <DataMember(Name:="PhoneNumber", EmitDefaultValue:=False)> _
        Protected m_PhoneNumber As String

        ''' <summary>
        ''' The text itself. An empty string is still sent; only Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="Message", EmitDefaultValue:=False)> _
        Protected m_Message As String

        ''' <summary>
        ''' The same claim quartet as in the SendEmail request. Each part left at 0 is left out
        ''' independently of the others.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Protected m_ClaimantNum As Integer

        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Protected m_ClaimFeatureNum As Integer

        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> _
        Protected m_ClaimTransactionNum As Integer

        ''' <summary>
        ''' PolicyId and FormVersionId are separate ids, and each is omitted when 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <DataMember(Name:="FormVersionId", EmitDefaultValue:=False)> _
        Protected m_FormVersionId As Integer

        ''' <summary>
        ''' An enum member whose zero value is not written, so an unset reason reaches the service
        ''' as that zero value.
        ''' </summary>
        <DataMember(Name:="NotificationReasonId", EmitDefaultValue:=False)> _
        Protected m_NotificationReasonId As Enums.Notifications.NotificationReason

        ''' <summary>
        ''' A PolicyPrintDistribution object from the Printing namespace; Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="PolicyNotificationPrintDistribution", EmitDefaultValue:=False)> _
        Protected m_PolicyNotificationPrintDistribution As PolicyPrintDistribution

        ''' <summary>
        ''' Every property below only reads and writes its own field, so the Protected fields and
        ''' the properties always hold the same values, with no validation in between.
        ''' </summary>
        Public Property LoginDomain() As String
            Get
                Return m_LoginDomain
            End Get
            Set(value As String)
                m_LoginDomain = value
            End Set
        End Property

        Public Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set(value As String)
                m_LoginName = value
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(value As String)
                m_CompanyName = value
            End Set
        End Property

        Public Property FromUserFullName() As String
            Get
                Return m_FromUserFullName
            End Get
            Set(value As String)
                m_FromUserFullName = value
            End Set
        End Property

        Public Property FromUsersId() As Integer
            Get
                Return m_FromUsersId
            End Get
            Set(value As Integer)
                m_FromUsersId = value
            End Set
        End Property

        Public Property ReceiverName() As String
            Get
                Return m_ReceiverName
            End Get
            Set(value As String)
                m_ReceiverName = value
            End Set
        End Property

        Public Property PhoneNumber() As String
            Get
                Return m_PhoneNumber
            End Get
            Set(value As String)
                m_PhoneNumber = value
            End Set
        End Property

        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Set(value As String)
                m_Message = value
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property

        Public Property ClaimTransactionNum() As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(value As Integer)
                m_ClaimTransactionNum = value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property FormVersionId() As Integer
            Get
                Return m_FormVersionId
            End Get
            Set(value As Integer)
                m_FormVersionId = value
            End Set
        End Property

        Public Property NotificationReasonId() As Enums.Notifications.NotificationReason
            Get
                Return m_NotificationReasonId
            End Get
            Set(value As Enums.Notifications.NotificationReason)
                m_NotificationReasonId = value
            End Set
        End Property

        ''' <summary>
        ''' Declared without parentheses, unlike the other properties, but it behaves the same way.
        ''' </summary>
        Public Property PolicyNotificationPrintDistribution As PolicyPrintDistribution
            Get
                Return m_PolicyNotificationPrintDistribution
            End Get
            Set(value As PolicyPrintDistribution)
                m_PolicyNotificationPrintDistribution = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Success flag; False is not written and reads as False on the client.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

        ''' <summary>
        ''' These callbacks have empty bodies, so each serialization stage passes
        ''' OperationSuccessful through unchanged.
        ''' </summary>
        <OnSerializing> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' Wrapper names for the SendText messages, binding the generic bases to the data classes
    ''' above.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SendText.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SendText.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
