' Defines the messages for reading one charge or credit on a policy. RequestData names the policy
' id and a charge-credit number. ResponseData returns a success flag, the ChargeCredit object and
' its CashMChgDetail rows. Request and Response bind these payloads to their wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetChargeInfo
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
        ''' Selects the charge or credit within the policy given by PolicyId. A value of 0 is left
        ''' out of the message.
        ''' </summary>
        <DataMember(Name:="ChargeCreditNum", EmitDefaultValue:=False)> Private m_ChargeCreditNum As Integer
        Public Property ChargeCreditNum() As Integer
            Get
                Return m_ChargeCreditNum
            End Get
            Set(ByVal value As Integer)
                m_ChargeCreditNum = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' KnownType lets the serializer resolve ChargeCredit and CashMChgDetail instances in the
    ''' members below.
    ''' </summary>
    <DataContract(), _
     KnownType(GetType(ChargeCredit)), _
     KnownType(GetType(CashMChgDetail))> _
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
        ''' Created with the object and read-only, so the service fills in its fields rather than
        ''' replacing it.
        ''' </summary>
        <DataMember(Name:="ChargeCredit", EmitDefaultValue:=False)> Private m_ChargeCredit As New ChargeCredit
        Public ReadOnly Property ChargeCredit() As ChargeCredit
            Get
                Return m_ChargeCredit
            End Get
        End Property

        ''' <summary>
        ''' Read-only list. Detail rows are added in place and the list is sent even when empty.
        ''' </summary>
        <DataMember(Name:="ChargeCreditDetails", EmitDefaultValue:=False)> Private m_ChargeCreditDetails As New Objects.InsCollection(Of CashMChgDetail)
        Public ReadOnly Property ChargeCreditDetails() As Objects.InsCollection(Of CashMChgDetail)
            Get
                Return m_ChargeCreditDetails
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="GetChargeInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetChargeInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
