' Defines the messages for reading the credit card on a policy. RequestData takes the policy id
' and two Boolean options, DefaultInsuredName and IsOneTime. ResponseData returns a success flag
' and one CreditCard object. Request and Response bind these payloads to their wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetPolicyCreditCardInfo

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue False, only True is written. An unset option and an explicit False
        ''' reach the service the same way.
        ''' </summary>
        <DataMember(Name:="DefaultInsuredName", EmitDefaultValue:=False)> Private m_DefaultInsuredName As Boolean
        Public Property DefaultInsuredName() As Boolean
            Get
                Return m_DefaultInsuredName
            End Get
            Set(ByVal value As Boolean)
                m_DefaultInsuredName = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same rule as DefaultInsuredName: only a True value appears in the message.
        ''' </summary>
        <DataMember(Name:="IsOneTime", EmitDefaultValue:=False)> Private m_IsOneTime As Boolean
        Public Property IsOneTime() As Boolean
            Get
                Return m_IsOneTime
            End Get
            Set(ByVal value As Boolean)
                m_IsOneTime = value
            End Set
        End Property
    End Class

    <DataContract(), _
      KnownType(GetType(CreditCard))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Created with the response and exposed read-only, so the service sets fields on this
        ''' CreditCard rather than assigning a new one. With the DataContractSerializer, a received
        ''' copy comes from the message, not from this initializer.
        ''' </summary>
        <DataMember(Name:="CreditCard", EmitDefaultValue:=False)> Private m_CreditCard As New CreditCard
        Public ReadOnly Property CreditCard() As CreditCard
            Get
                Return m_CreditCard
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="GetPolicyCreditCardInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetPolicyCreditCardInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
