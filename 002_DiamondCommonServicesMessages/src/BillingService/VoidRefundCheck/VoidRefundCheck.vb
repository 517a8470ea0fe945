' Defines the messages for voiding a refund check. The request identifies the policy, the check
' item, the billing cash entry, the check number and date, the payee type and the billing reason,
' along with an amount. Serialization hooks keep `CheckNumber` as an empty string in memory but
' leave it out of the message when it is blank. The response returns only a `Success` flag.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.VoidRefundCheck
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The integer and decimal members use `EmitDefaultValue` False, so a value of 0 is not
        ''' written and is read back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolicyId")> _
        Private m_PolicyId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="CashAmount")> _
        Private m_CashAmount As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="CheckItemId")> _
        Private m_CheckItemId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="BillingCashNum")> _
        Private m_BillingCashNum As Integer

        ''' <summary>
        ''' `CheckNumber` is a non-empty string in memory, or an empty one. The hooks below send a
        ''' blank value as an absent element.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CheckNumber")> _
        Private m_CheckNumber As String

        <DataMember(EmitDefaultValue:=False, Name:="CheckDate")> _
        Private m_CheckDate As InsDateTime

        <DataMember(EmitDefaultValue:=False, Name:="CheckPayeeTypeId")> _
          Private m_CheckPayeeTypeId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="BillingReasonId")> _
                 Private m_BillingReasonId As Integer


        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        Public Property CashAmount() As Decimal
            Get
                Return m_CashAmount
            End Get
            Set(ByVal Value As Decimal)
                m_CashAmount = Value
            End Set
        End Property
        ''' <summary>
        ''' The field name's casing differs from its declaration, but Visual Basic ignores case, so
        ''' this is the same `m_CheckItemId` field. The same applies to `m_billingCashNum` below.
        ''' </summary>
        Public Property CheckItemId() As Integer
            Get
                Return m_checkItemId
            End Get
            Set(ByVal Value As Integer)
                m_checkItemId = Value
            End Set
        End Property

        Public Property BillingCashNum() As Integer
            Get
                Return m_billingCashNum
            End Get
            Set(ByVal Value As Integer)
                m_billingCashNum = Value
            End Set
        End Property
        Public Property CheckNumber() As String
            Get
                Return m_CheckNumber
            End Get
            Set(ByVal Value As String)
                m_CheckNumber = Value
            End Set
        End Property

        Public Property CheckDate() As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(ByVal Value As InsDateTime)
                m_CheckDate = Value
            End Set
        End Property


        Public Property CheckPayeeTypeId() As Integer
            Get
                Return m_CheckPayeeTypeId
            End Get
            Set(value As Integer)
                m_CheckPayeeTypeId = value
            End Set
        End Property

        Public Property BillingReasonId() As Integer
            Get
                Return m_BillingReasonId
            End Get
            Set(value As Integer)
                m_BillingReasonId = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer runs this just before writing. A blank or whitespace check number becomes
        ''' Nothing so that `EmitDefaultValue` drops it; for example, "  " is not sent at all.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CheckNumber) Then m_CheckNumber = Nothing
        End Sub

        ''' <summary>
        ''' The serializer runs this after writing and turns Nothing back into an empty string. A
        ''' value that was whitespace only, such as "  ", therefore comes back as "" rather than its
        ''' original text.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
        End Sub

        ''' <summary>
        ''' An absent `CheckNumber` element deserializes as Nothing, so this hook sets it to an
        ''' empty string for the receiver.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' `Success` is sent only when it is True.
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

    <MessageContract(WrapperName:="VoidRefundCheck.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="VoidRefundCheck.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
