' Message types for fetching future billing information for an account. RequestData sends a
' BillingChargesCreditsTypeId, an account id, a charge date, a BillingNoticeTypeId and a flag for
' combining installment and fees. ResponseData returns a success flag and a collection of Future
' items. Request and Response attach these data classes to WCF message contracts by wrapper name.
' Default-valued members are left out when serialized.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel

Namespace BillingService.GetBillingAccountFutureInfo

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)> Private m_BillingChargesCreditsTypeId As Int32
		Public Property [BillingChargesCreditsTypeId] As Int32
			Get
				Return Me.m_BillingChargesCreditsTypeId
			End Get
			Set(ByVal value As Int32)
				Me.m_BillingChargesCreditsTypeId = value
			End Set
		End Property

		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Private m_BillingAccountId As Int32
		Public Property [BillingAccountId] As Int32
			Get
				Return Me.m_BillingAccountId
			End Get
			Set(ByVal value As Int32)
				Me.m_BillingAccountId = value
			End Set
		End Property

		<DataMember(Name:="ChargeDate", EmitDefaultValue:=False)> Private m_ChargeDate As Common.Objects.InsDateTime
		Public Property [ChargeDate] As Common.Objects.InsDateTime
			Get
				Return Me.m_ChargeDate
			End Get
			Set(ByVal value As Common.Objects.InsDateTime)
				Me.m_ChargeDate = value
			End Set
		End Property

		<DataMember(Name:="BillingNoticeTypeId", EmitDefaultValue:=False)> Private m_BillingNoticeTypeId As Int32
		Public Property [BillingNoticeTypeId] As Int32
			Get
				Return Me.m_BillingNoticeTypeId
			End Get
			Set(ByVal value As Int32)
				Me.m_BillingNoticeTypeId = value
			End Set
		End Property

        ''' <summary>
        ''' False is not emitted, so leaving this unset and sending False reach the service the same
        ''' way.
        ''' </summary>
        <DataMember(Name:="CombineInstallmentAndFees", EmitDefaultValue:=False)> Private m_CombineInstallmentAndFees As Boolean
		Public Property [CombineInstallmentAndFees] As Boolean
			Get
                Return Me.m_CombineInstallmentAndFees
			End Get
			Set(ByVal value As Boolean)
                Me.m_CombineInstallmentAndFees = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.GetBillingAccountFutureInfo

	''' <summary>
	''' KnownType adds Future to the types the serializer accepts for this contract.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Common.Objects.Billing.Future))>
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

		''' <summary>
		''' The New initializer runs only when the object is constructed in code. The data-contract
		''' serializer does not run field initializers, so in an instance it builds this field stays
		''' Nothing if the message lacks Futures. Because the property is read-only, callers fill it
		''' by adding to the returned collection.
		''' </summary>
		<DataMember(Name:="Futures", EmitDefaultValue:=False)> Private m_Futures As New Common.Objects.InsCollection(Of Common.Objects.Billing.Future)
        Public ReadOnly Property [Futures] As Common.Objects.InsCollection(Of Common.Objects.Billing.Future)
            Get
                Return m_Futures
            End Get
        End Property
    End Class
End Namespace

Namespace BillingService.GetBillingAccountFutureInfo

	<MessageContract(WrapperName:="GetBillingAccountFutureInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace

Namespace BillingService.GetBillingAccountFutureInfo

	<MessageContract(WrapperName:="GetBillingAccountFutureInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
