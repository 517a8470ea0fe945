' Defines the messages for deleting a cash entry. The request names the entry by an integer number
' and may carry a BusinessData object, and the response holds only a Success flag. The base
' classes supply the rest of the message structure.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.DeleteCash

	<DataContract()>
	<KnownType(GetType(BusinessData))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A value of 0 is the Integer default and is not written, so the receiver sees 0 whether
		''' it was sent or not.
		''' </summary>
		<DataMember(Name:="BillingCashNum", EmitDefaultValue:=False)>
		Private m_BillingCashNum As Integer

		<DataMember(Name:="BusinessData", EmitDefaultValue:=False)>
		Private m_BusinessData As BusinessData

		Public Property BillingCashNum As Integer
			Get
				Return Me.m_BillingCashNum
			End Get
			Set
				Me.m_BillingCashNum = Value
			End Set
		End Property

		Public Property BusinessData As BusinessData
			Get
				' Creates an empty BusinessData on first read. Reading the property always returns
				' an object, even when none was sent.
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
		''' Only True is actually emitted, because False is the default.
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

	<MessageContract(WrapperName:="DeleteCash.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="DeleteCash.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
