' Defines the messages for deleting a charge or credit entry. The request holds the entry's number
' and a BusinessData object, and the response holds a Success flag. The payload classes plug into
' the generic Request and Response bases.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.DeleteChargeCredit

	<DataContract()>
	<KnownType(GetType(BusinessData))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Omitted from the message when 0, because EmitDefaultValue is False and 0 is the Integer
		''' default.
		''' </summary>
		<DataMember(Name:="BillingChargeCreditNum", EmitDefaultValue:=False)>
		Private m_BillingChargeCreditNum As Integer

		<DataMember(Name:="BusinessData", EmitDefaultValue:=False)>
		Private m_BusinessData As BusinessData

		Public Property BillingChargeCreditNum As Integer
			Get
				Return Me.m_BillingChargeCreditNum
			End Get
			Set
				Me.m_BillingChargeCreditNum = Value
			End Set
		End Property

		Public Property BusinessData As BusinessData
			Get
				' Fills a missing BusinessData with a new instance. This covers both an unset
				' field and one the sender left out.
				If m_BusinessData Is Nothing Then m_BusinessData = New BusinessData
				Return m_BusinessData
			End Get
			Set
				m_BusinessData = Value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Written only when True. An absent element deserializes as False.
		''' </summary>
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

	<MessageContract(WrapperName:="DeleteChargeCredit.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="DeleteChargeCredit.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
