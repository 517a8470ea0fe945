Imports System.Runtime.Serialization
Imports System.ServiceModel
Namespace UtilityService.SendEmail

    ''' <summary>
    ''' Describes one email between users plus optional claim and policy context. All fields are
    ''' Protected, so a derived request can fill them without going through the properties.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' User ids of the sender and recipient; 0 is not written, so an unset id reaches the
        ''' service as 0.
        ''' </summary>
        <DataMember(Name:="FromUsersId", EmitDefaultValue:=False)> _
        Protected m_FromUsersId As Integer
        <DataMember(Name:="ToUsersId", EmitDefaultValue:=False)> _
        Protected m_ToUsersId As Integer
        ''' <summary>
        ''' Nothing for either string drops it from the message, but an empty string is not a
        ''' default value and is still sent.
        ''' </summary>
        <DataMember(Name:="Subject", EmitDefaultValue:=False)> _
        Protected m_Subject As String
        <DataMember(Name:="Message", EmitDefaultValue:=False)> _
        Protected m_Message As String

        ''' <summary>
        ''' ClaimControlId, ClaimantNum, ClaimFeatureNum and ClaimTransactionNum form the claim
        ''' context. Nothing here checks that they are set together; each one left at 0 is omitted
        ''' on its own.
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
        ''' Policy context, independent of the claim fields; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' The properties below are plain pass-throughs with no validation or range checks, so any
        ''' value, including a negative id, is stored and sent as given.
        ''' </summary>
        Public Property FromUsersId() As Integer
            Get
                Return m_FromUsersId
            End Get
            Set(value As Integer)
                m_FromUsersId = value
            End Set
        End Property

        Public Property ToUsersId() As Integer
            Get
                Return m_ToUsersId
            End Get
            Set(value As Integer)
                m_ToUsersId = value
            End Set
        End Property

        Public Property Subject() As String
            Get
                Return m_Subject
            End Get
            Set(value As String)
                m_Subject = value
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

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Reports whether the send succeeded. False is left out of the message and still reads as
        ''' False at the receiver.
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

    End Class

    ''' <summary>
    ''' Wrapper names for the SendEmail messages; they bind the generic bases to the data classes
    ''' above.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SendEmail.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SendEmail.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
