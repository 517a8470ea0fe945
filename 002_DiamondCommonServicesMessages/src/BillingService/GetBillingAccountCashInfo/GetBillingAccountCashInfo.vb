' Carries a request for cash records on a billing account and the matching reply. The caller sets
' an account cash id and a cash-type enum in RequestData. The service fills ResponseData with a
' success flag and two lists, one of Cash and one of CashDetail. Request and Response wrap these
' payloads in named message contracts through their generic base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.GetBillingAccountCashInfo
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' EmitDefaultValue False drops an id of 0 from the message, and the receiver sees 0 again,
        ''' so 0 and "not set" look the same on the other side.
        ''' </summary>
        <DataMember(Name:="BillingAccountCashId", EmitDefaultValue:=False)> Private m_BillingAccountCashId As Integer
        Public Property BillingAccountCashId() As Integer
            Get
                Return m_BillingAccountCashId
            End Get
            Set(ByVal value As Integer)
                m_BillingAccountCashId = value
            End Set
        End Property

        ''' <summary>
        ''' The enum travels as its value. Whichever member equals 0 is omitted on the wire, just
        ''' like a zero integer.
        ''' </summary>
        <DataMember(Name:="BillingCashTypeId", EmitDefaultValue:=False)> Private m_BillingCashTypeId As Enums.Billing.BillingCashType
        Public Property BillingCashTypeId() As Enums.Billing.BillingCashType
            Get
                Return m_BillingCashTypeId
            End Get
            Set(ByVal value As Enums.Billing.BillingCashType)
                m_BillingCashTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' KnownType registers Cash and CashDetail with the serializer so the items in the two
    ''' collections below can be resolved when the message is read.
    ''' </summary>
    <DataContract(), _
    KnownType(GetType(Objects.Billing.Cash)), _
    KnownType(GetType(Objects.Billing.CashDetail))> _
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
        ''' Created with the object and exposed read-only, so callers add to this list rather than
        ''' replace it. Because it is non-null, it is written even when empty.
        ''' </summary>
        <DataMember(Name:="Cashes", EmitDefaultValue:=False)> Private m_Cashes As New Objects.InsCollection(Of Objects.Billing.Cash)
        Public ReadOnly Property Cashes() As Objects.InsCollection(Of Objects.Billing.Cash)
            Get
                Return m_Cashes
            End Get
        End Property

        ''' <summary>
        ''' Same pattern as Cashes: a fixed list that callers fill in place, sent even when it holds
        ''' no items.
        ''' </summary>
        <DataMember(Name:="CashDetails", EmitDefaultValue:=False)> Private m_CashDetails As New Objects.InsCollection(Of Objects.Billing.CashDetail)
        Public ReadOnly Property CashDetails() As Objects.InsCollection(Of Objects.Billing.CashDetail)
            Get
                Return m_CashDetails
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="GetBillingAccountCashInfo.Request")> _
     Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetBillingAccountCashInfo.Request")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
