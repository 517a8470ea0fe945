' Message types for saving billing installments during a conversion. RequestData holds a policy
' id, a collection of InstallmentDate entries, the next installment date and the next installment
' amount, and ResponseData returns a success flag. Request and Response tie these data classes to
' WCF message contracts by wrapper name. Members carrying their type's default are omitted when
' serialized.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services

Namespace BillingService.ConversionSaveBillingInstallments

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="policyID", EmitDefaultValue:=False)> Private m_policyID As Int32
        Public Property [policyID] As Int32
            Get
                Return Me.m_policyID
            End Get
            Set(ByVal value As Int32)
                Me.m_policyID = value
            End Set
        End Property

		''' <summary>
		''' The serializer reads this field directly. If Installments was never read or assigned,
		''' the field is Nothing and the member is dropped; once the getter has run, an empty
		''' collection is sent instead.
		''' </summary>
		<DataMember(Name:="Installments", EmitDefaultValue:=False)> Private m_Installments As Common.Objects.InsCollection(Of Common.Objects.Billing.InstallmentDate)

		Public Property [Installments] As Common.Objects.InsCollection(Of Common.Objects.Billing.InstallmentDate)
            Get
                ' Created on first read so callers can add installments without checking for
                ' Nothing. Assigning Nothing just leads to a new empty collection on the next
                ' read.
                If (Me.m_Installments Is Nothing) Then
                    Me.m_Installments = New Common.Objects.InsCollection(Of Common.Objects.Billing.InstallmentDate)
                End If
                Return Me.m_Installments
            End Get
            Set(ByVal value As Common.Objects.InsCollection(Of Common.Objects.Billing.InstallmentDate))
                Me.m_Installments = value
			End Set
		End Property

		<DataMember(Name:="NextInstallmentDate", EmitDefaultValue:=False)> Private m_NextInstallmentDate As Common.Objects.InsDateTime
        Public Property [NextInstallmentDate] As Common.Objects.InsDateTime
            Get
                Return Me.m_NextInstallmentDate
            End Get
            Set(ByVal value As Common.Objects.InsDateTime)
                Me.m_NextInstallmentDate = value
            End Set
        End Property

        ''' <summary>
        ''' An amount of 0 is not emitted and reads back as 0, the same as in a request that never
        ''' set it.
        ''' </summary>
        <DataMember(Name:="nextInstallmentAmount", EmitDefaultValue:=False)> Private m_nextInstallmentAmount As Decimal
        Public Property [nextInstallmentAmount] As Decimal
            Get
                Return Me.m_nextInstallmentAmount
            End Get
            Set(ByVal value As Decimal)
                Me.m_nextInstallmentAmount = value
            End Set
        End Property
    End Class
End Namespace

Namespace BillingService.ConversionSaveBillingInstallments

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property [Success] As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property


    End Class
End Namespace

Namespace BillingService.ConversionSaveBillingInstallments

    <MessageContract(WrapperName:="ConversionSaveBillingInstallments.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class
End Namespace

Namespace BillingService.ConversionSaveBillingInstallments

    <MessageContract(WrapperName:="ConversionSaveBillingInstallments.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
