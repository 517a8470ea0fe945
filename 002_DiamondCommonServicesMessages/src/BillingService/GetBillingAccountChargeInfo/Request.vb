' Defines the messages that look up charge and credit information for a billing account.
' RequestData narrows the lookup with a policy id, a charge or credit number, a type id, a
' grouping number, an account id and a charge date. ResponseData returns two collections, one of
' charge-credit records and one of detail lines, plus a Success flag. Every member omits its
' default value, so any id left at 0 or a date left at Nothing is absent from the message, and the
' receiver sees the default.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetBillingAccountChargeInfo
    ''' <summary>
    ''' All six criteria are separate optional fields. Nothing in this class requires any of them to
    ''' be set or checks that they agree with one another.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        <DataMember(Name:="ChargeCreditNum", EmitDefaultValue:=False)> _
        Private m_ChargeCreditNum As Integer

        <DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)> _
        Private m_BillingChargesCreditsTypeId As Integer

        <DataMember(Name:="BillingGroupingNum", EmitDefaultValue:=False)> _
        Private m_BillingGroupingNum As Integer

        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
        Private m_BillingAccountId As Integer

        ''' <summary>
        ''' ChargeDate is an InsDateTime reference and is omitted when Nothing.
        ''' </summary>
        <DataMember(Name:="ChargeDate", EmitDefaultValue:=False)> _
        Private m_ChargeDate As InsDateTime

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        Public Property ChargeCreditNum() As Integer
            Get
                Return m_ChargeCreditNum
            End Get
            Set(ByVal Value As Integer)
                m_ChargeCreditNum = Value
            End Set
        End Property

        Public Property BillingChargesCreditsTypeId() As Integer
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(ByVal Value As Integer)
                m_BillingChargesCreditsTypeId = Value
            End Set
        End Property

        Public Property BillingGroupingNum() As Integer
            Get
                Return m_BillingGroupingNum
            End Get
            Set(ByVal Value As Integer)
                m_BillingGroupingNum = Value
            End Set
        End Property

        Public Property BillingAccountId() As Integer
            Get
                Return m_BillingAccountId
            End Get
            Set(ByVal Value As Integer)
                m_BillingAccountId = Value
            End Set
        End Property

        Public Property ChargeDate() As InsDateTime
            Get
                Return m_ChargeDate
            End Get
            Set(ByVal Value As InsDateTime)
                m_ChargeDate = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Provides response data for the GetBillingAccountChargeInfo.
    ''' </summary>
    <DataContract(), KnownType(GetType(ChargeCredit)), KnownType(GetType(CashMChgDetail))> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Both collection item types, ChargeCredit and CashMChgDetail, are registered as known
        ''' types on this class so the serializer can handle their items.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
                Private m_Success As Boolean
        ''' <summary>
        ''' Both collections are created by field initializers and exposed read-only, so the sending
        ''' side fills them through Add rather than assigning new ones. An empty collection is still
        ''' written because it is not Nothing.
        ''' </summary>
        <DataMember(Name:="ChargeCredits", EmitDefaultValue:=False)> _
        Private m_ChargeCredits As New InsCollection(Of ChargeCredit)
        <DataMember(Name:="ChargeCreditDetails", EmitDefaultValue:=False)> _
        Private m_ChargeCreditDetails As New InsCollection(Of CashMChgDetail)


        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

        Public ReadOnly Property ChargeCredits() As InsCollection(Of ChargeCredit)
            Get
                Return m_ChargeCredits
            End Get
        End Property

        Public ReadOnly Property ChargeCreditDetails() As InsCollection(Of CashMChgDetail)
            Get
                Return m_ChargeCreditDetails
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="GetBillingAccountChargeInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetBillingAccountChargeInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
