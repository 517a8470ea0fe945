' Carries a ProcessLegalCancellations call. The request names a policy and a policy image and
' gives a minimum invoice amount, and the response reports only success. Each data class is
' wrapped by a message contract whose wrapper element name identifies the operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.Billing

Namespace BillingService.ProcessLegalCancellations

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue:=False, a zero PolicyId or PolicyImageNum is not written. The
        ''' receiver still sees 0 because the field keeps its default.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' A zero amount is likewise omitted and is read back as 0D.
        ''' </summary>
        <DataMember(Name:="MinimumInvoiceAmount", EmitDefaultValue:=False)>
        Private m_MinimumInvoiceAmount As Decimal

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' The minimum dollar amount billed that needs to change to cancel the policy.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>This is the amount that needs to change, either increase or decrease, in order to cancel the policy.</remarks>
        Public Property MinimumInvoiceAmount As Decimal
            Get
                Return m_MinimumInvoiceAmount
            End Get
            Set(value As Decimal)
                m_MinimumInvoiceAmount = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType adds BillingAccountPolicyLink to the types the serializer will accept for this
    ''' contract.
    ''' </summary>
    <KnownType(GetType(BillingAccountPolicyLink))>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is the default, so a failed result is sent as no element and is read back as
        ''' False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="ProcessLegalCancellations.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ProcessLegalCancellations.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
