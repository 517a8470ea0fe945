Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.SystemEmail
Namespace UtilityService.SendSystemEmail
    ''' <summary>
    ''' Wraps a single EmailMessage. The KnownType entry lets the serializer accept that type where
    ''' it appears in this contract.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Diamond.Common.Objects.SystemEmail.EmailMessage))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Nothing means no message element is sent.
        ''' </summary>
        <DataMember(Name:="EmailMessage", EmitDefaultValue:=False)> _
        Protected m_EmailMessage As EmailMessage

        Public Property EmailMessage() As EmailMessage
            Get
                Return m_EmailMessage
            End Get
            Set(value As EmailMessage)
                m_EmailMessage = value
            End Set
        End Property
    End Class
    ''' <summary>Response data for SendSystemEmail.</summary>

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is never emitted, so it is indistinguishable from a missing value.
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
    ''' Wrappers binding the generic bases to this operation's data.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SendSystemEmail.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SendSystemEmail.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
