' Message types for reading grouped account bill installment information: the request gives an
' EndDate and a PaymentTypeId. The response returns a Success flag and a collection of
' BillingAccount items. Request and Response wrap these as
' GetGroupedAccountBillInstallmentInfo.Request and GetGroupedAccountBillInstallmentInfo.Response.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetGroupedAccountBillInstallmentInfo
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' An unset EndDate is DateTime.MinValue, the default, so it is left out of the payload and
        ''' read back as DateTime.MinValue.
        ''' </summary>
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Private m_EndDate As DateTime

        <DataMember(Name:="PaymentTypeId", EmitDefaultValue:=False)> _
        Private m_PaymentTypeId As Int32

#End Region

#Region "Properties"

        Public Property EndDate() As DateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As DateTime)
                m_EndDate = value
            End Set
        End Property

        Public Property PaymentTypeId() As Int32
            Get
                Return m_PaymentTypeId
            End Get
            Set(ByVal value As Int32)
                m_PaymentTypeId = value
            End Set
        End Property

#End Region

    End Class

    <DataContract(), KnownType(GetType(BillingAccount))>
    Public Class ResponseData : Inherits ResponseDataBase

#Region "Fields"

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' The initializer runs when code constructs the object. The data contract serializer skips
        ''' field initializers when it rebuilds a received response, so this field is set there only
        ''' if the payload contains BillingAccounts.
        ''' </summary>
        <DataMember(Name:="BillingAccounts", EmitDefaultValue:=False)>
        Private m_BillingAccounts As InsCollection(Of BillingAccount) = New InsCollection(Of BillingAccount)

#End Region

#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only, so callers fill the collection in place; the serializer writes the private
        ''' field directly.
        ''' </summary>
        Public ReadOnly Property BillingAccounts() As InsCollection(Of BillingAccount)
            Get
                Return m_BillingAccounts
            End Get
        End Property
#End Region

    End Class

    <MessageContract(WrapperName:="GetGroupedAccountBillInstallmentInfo.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetGroupedAccountBillInstallmentInfo.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
