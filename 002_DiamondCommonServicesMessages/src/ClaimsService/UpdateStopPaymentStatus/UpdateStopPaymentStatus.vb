' Messages for changing the status of a stop payment on a claim transaction. RequestData locates
' the transaction by claim control id, claimant number, feature number and claim transaction
' number. It adds the stop payment id and status id, a ClaimStopPaymentInfo object, the
' SaveAttempt mode and a ClaimTransactionStatus. ResponseData returns Success. Every class,
' including Request and Response, is marked Serializable as well as being a data or message
' contract. Properties declared without an access modifier are Public, which is the Visual Basic
' default for class members.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Namespace ClaimsService.UpdateStopPaymentStatus

    <Serializable()>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' Each Integer id here is omitted from the message when zero, so the receiving side cannot
        ''' tell zero apart from unset.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNumber", EmitDefaultValue:=False)>
        Private m_ClaimantNumber As Integer
        <DataMember(Name:="FeatureNumber", EmitDefaultValue:=False)>
        Private m_FeatureNumber As Integer
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Private m_ClaimTransactionNum As Integer
        <DataMember(Name:="ClaimStopPaymentId", EmitDefaultValue:=False)>
        Private m_ClaimStopPaymentId As Integer
        <DataMember(Name:="ClaimStopPaymentStatusId", EmitDefaultValue:=False)>
        Private m_ClaimStopPaymentStatusId As Integer
        ''' <summary>
        ''' No initializer, so StopPaymentData is Nothing until assigned, and a Nothing value is
        ''' left out of the message.
        ''' </summary>
        <DataMember(Name:="StopPaymentData", EmitDefaultValue:=False)>
        Private m_StopPaymentData As Claims.ClaimStopPaymentInfo
        ''' <summary>
        ''' EmitDefaultValue:=True writes this member even when it holds the enum's default value,
        ''' so the receiver always sees an explicit SaveAttempt. A new request starts at
        ''' SaveAttempt.Save.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=True)>
        Private m_SaveAttempt As SaveAttempt = SaveAttempt.Save
        ''' <summary>
        ''' Starts at zero, the enum's default, which EmitDefaultValue:=False keeps out of the
        ''' message. Only a nonzero status is sent.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionStatus", EmitDefaultValue:=False)>
        Private m_ClaimTransactionStatus As ClaimTransactionStatus = 0
        Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property
        Property ClaimantNumber() As Integer
            Get
                Return m_ClaimantNumber
            End Get
            Set(value As Integer)
                m_ClaimantNumber = value
            End Set
        End Property
        Property FeatureNumber() As Integer
            Get
                Return m_FeatureNumber
            End Get
            Set(value As Integer)
                m_FeatureNumber = value
            End Set
        End Property
        Property ClaimTransactionNum() As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(value As Integer)
                m_ClaimTransactionNum = value
            End Set
        End Property
        Property ClaimStopPaymentId() As Integer
            Get
                Return m_ClaimStopPaymentId
            End Get
            Set(value As Integer)
                m_ClaimStopPaymentId = value
            End Set
        End Property
        Property ClaimStopPaymentStatusId() As Integer
            Get
                Return m_ClaimStopPaymentStatusId
            End Get
            Set(value As Integer)
                m_ClaimStopPaymentStatusId = value
            End Set
        End Property
        Property StopPaymentData() As Claims.ClaimStopPaymentInfo
            Get
                Return m_StopPaymentData
            End Get
            Set(value As Claims.ClaimStopPaymentInfo)
                m_StopPaymentData = value
            End Set
        End Property
        Public Property SaveAttempt() As SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(value As SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property
        Public Property ClaimTransactionStatus As ClaimTransactionStatus
            Get
                Return m_ClaimTransactionStatus
            End Get
            Set(value As ClaimTransactionStatus)
                m_ClaimTransactionStatus = value
            End Set
        End Property
    End Class

    <Serializable()>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_success As Boolean = False
        Property Success() As Boolean
            Get
                Return m_success
            End Get
            Set(value As Boolean)
                m_success = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Marked Serializable as well, like the data classes it wraps.
    ''' </summary>
    <MessageContract(WrapperName:="UpdateStopPaymentStatus.Request"), Serializable()>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="UpdateStopPaymentStatus.Response"), Serializable()>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
