' Defines the messages for deleting a check rule. The request carries the
' `CheckRulesPremiumRefund` object to delete, and the response returns a `Success` flag. Both
' bodies are wrapped in named message contracts.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CheckService.DeleteCheckRule

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A null rule is left out of the message, so the service receives Nothing.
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
    ''' `Success` is omitted when it is False, and the reader gets False by default.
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
    ''' The `DeleteCheckRule.Request` and `DeleteCheckRule.Response` wrapper names must match on the
    ''' client and service sides.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteCheckRule.Request")> _
      Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteCheckRule.Response")> _
       Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
