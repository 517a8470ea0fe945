' Defines the messages for saving a check rule. The request carries one `CheckRulesPremiumRefund`
' object, and the response returns a `Success` flag. Both bodies are wrapped in named message
' contracts.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CheckService.SaveCheckRule

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A null rule is not emitted, so the service receives Nothing when the caller leaves this
        ''' unset.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CheckRule")> _
        Private m_CheckRule As Objects.Checks.CheckRulesPremiumRefund

        Public Property CheckRule() As Objects.Checks.CheckRulesPremiumRefund
            Get
                Return m_CheckRule
            End Get
            Set(ByVal Value As Objects.Checks.CheckRulesPremiumRefund)
                m_CheckRule = Value
            End Set
        End Property

    End Class
    ''' <summary>
    ''' `Success` is omitted from the message when it is False, and the receiver reads False by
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
    ''' <summary>
    ''' The `SaveCheckRule.Request` and `SaveCheckRule.Response` wrapper names must match on the
    ''' client and service sides.
    ''' </summary>
    <MessageContract(WrapperName:="SaveCheckRule.Request")> _
      Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveCheckRule.Response")> _
        Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
