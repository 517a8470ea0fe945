' Defines the messages for unlinking a policy from a billing account. The request carries a single
' TransactionData object, and the response returns a Success flag. The request getter creates
' TransactionData on demand, so callers never see Nothing through the property.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.UnlinkPolicyFromBillingAccount

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Serialized from the field. A TransactionData that was never read or assigned stays
		''' Nothing and is not emitted.
		''' </summary>
		<DataMember(Name:="TransactionData", EmitDefaultValue:=False)>
		Private m_TransactionData As TransactionData

		Public Property TransactionData As TransactionData
			Get
				' Covers both a new request and one whose sender left out TransactionData. In each
				' case an empty instance is created on first read.
				If m_TransactionData Is Nothing Then m_TransactionData = New TransactionData
				Return m_TransactionData
			End Get
			Set
				m_TransactionData = Value
			End Set
		End Property
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set
				Me.m_Success = Value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="UnlinkPolicyFromBillingAccount.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="UnlinkPolicyFromBillingAccount.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
