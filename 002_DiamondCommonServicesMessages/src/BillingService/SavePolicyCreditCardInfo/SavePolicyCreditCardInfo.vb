' Defines the messages that save credit card details for a policy. The request carries the policy
' id, a `CreditCard` object and a flag saying whether a card is required. The response returns a
' `CreditCard` under the name `NewCreditCard`, along with a `Success` flag. Lifecycle hooks do not
' clean up any of these members, so a null card is simply left out of the message.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Namespace BillingService.SavePolicyCreditCardInfo

    ''' <summary>
    ''' `KnownType` registers `CreditCard` with the serializer, so an instance of that type can be
    ''' written and read in the `CreditCard` member.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Objects.Billing.CreditCard))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A `PolicyId` of 0 is omitted from the message, and the receiver then reads it back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolicyId")> _
        Private m_PolicyId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="CreditCard")> _
        Private m_CreditCard As Objects.Billing.CreditCard
        ''' <summary>
        ''' A False value is not emitted, so an absent element means False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RequireCreditCard")> _
        Private m_RequireCreditCard As Boolean


        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        Public Property CreditCard() As Objects.Billing.CreditCard
            Get
                Return m_CreditCard
            End Get
            Set(ByVal Value As Objects.Billing.CreditCard)
                m_CreditCard = Value
            End Set
        End Property

        Public Property RequireCreditCard() As Boolean
            Get
                Return m_RequireCreditCard
            End Get
            Set(ByVal Value As Boolean)
                m_RequireCreditCard = Value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The field has the same name as the request's, but it goes on the wire as
        ''' `NewCreditCard`. Renaming either the field or the `Name` changes the contract
        ''' independently.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="NewCreditCard")> _
        Private m_CreditCard As Objects.Billing.CreditCard
        <DataMember(EmitDefaultValue:=False, Name:="Success")> _
        Private m_Success As Boolean


        ''' <summary>
        ''' This property exposes `m_CreditCard`, the field serialized under the name
        ''' `NewCreditCard`.
        ''' </summary>
        Public Property NewCreditCard As Objects.Billing.CreditCard
            Get
                Return m_CreditCard
            End Get
            Set(Value As Objects.Billing.CreditCard)
                m_CreditCard = Value
            End Set
        End Property
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SavePolicyCreditCardInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SavePolicyCreditCardInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
