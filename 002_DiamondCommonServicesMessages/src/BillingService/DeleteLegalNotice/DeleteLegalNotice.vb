' Defines the messages for deleting a legal notice. The request identifies the notice by number
' and carries a BusinessData object, and the response reports a Success flag. The wrapper names
' match this operation's name.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.DeleteLegalNotice

	<DataContract()>
	<KnownType(GetType(BusinessData))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A zero number is not serialized, so the receiver cannot tell an explicit 0 from an
		''' omitted value.
		''' </summary>
		<DataMember(Name:="BillingNoticeNum", EmitDefaultValue:=False)>
		Private m_BillingNoticeNum As Integer

		<DataMember(Name:="BusinessData", EmitDefaultValue:=False)>
		Private m_BusinessData As BusinessData

		Public Property BillingNoticeNum As Integer
			Get
				Return Me.m_BillingNoticeNum
			End Get
			Set
				Me.m_BillingNoticeNum = Value
			End Set
		End Property

		Public Property BusinessData As BusinessData
			Get
				' Ensures callers always get an object. A BusinessData the sender left out appears
				' as a new, empty instance.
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
		''' With EmitDefaultValue False, only a True outcome produces an element in the message.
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

	<MessageContract(WrapperName:="DeleteLegalNotice.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="DeleteLegalNotice.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
