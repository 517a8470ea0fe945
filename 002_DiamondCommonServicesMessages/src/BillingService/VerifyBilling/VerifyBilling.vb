' Defines the messages for a billing verification call. The request carries one `BusinessData`
' object, and the response returns a `Success` flag. Both bodies are wrapped in named message
' contracts.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.VerifyBilling

    ''' <summary>
    ''' `KnownType` lets the serializer handle `BusinessData` instances in this request.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Objects.Billing.BusinessData))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A null `BusinessData` is left out of the message, and the receiver then sees Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="BusinessData")> _
       Private m_BusinessData As Objects.Billing.BusinessData

        Public Property BusinessData() As Objects.Billing.BusinessData
            Get
                Return m_BusinessData
            End Get
            Set(ByVal Value As Objects.Billing.BusinessData)
                m_BusinessData = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' `Success` is omitted from the message when it is False, and the reader gets False by
    ''' default.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Success")> _
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class
    <MessageContract(WrapperName:="VerifyBilling.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="VerifyBilling.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
