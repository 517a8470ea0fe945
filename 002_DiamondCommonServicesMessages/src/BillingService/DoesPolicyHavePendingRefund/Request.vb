' Defines the messages that ask whether a policy has a pending refund. The request sends a policy
' id and the response returns a single Boolean answer. Because defaults are omitted, a PolicyId of
' 0 or a False answer does not appear in the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.DoesPolicyHavePendingRefund
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Provides response data for the DoesPolicyHavePendingRefund.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' This answer is the only result field, with no separate Success flag. A False here
        ''' therefore cannot be told apart from a response that set nothing.
        ''' </summary>
        <DataMember(Name:="DoesPolicyHavePendingRefund", EmitDefaultValue:=False)> _
        Private m_DoesPolicyHavePendingRefund As Boolean

        Public Property DoesPolicyHavePendingRefund() As Boolean
            Get
                Return m_DoesPolicyHavePendingRefund
            End Get
            Set(ByVal value As Boolean)
                m_DoesPolicyHavePendingRefund = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This request wrapper is named without the ".Request" suffix that its response and the other
    ''' messages use. The name is part of the wire contract, so both ends must use it exactly as
    ''' written.
    ''' </summary>
    <MessageContract(WrapperName:="DoesPolicyHavePendingRefund")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DoesPolicyHavePendingRefund.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
