' Defines the messages for adding a reminder notice. The request payload holds one BusinessData
' object, and the response payload holds a Success flag plus a BusinessData object. The Request
' and Response classes supply the wrapper element names and inherit everything else from their
' generic bases.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.AddReminderNotice

	<DataContract()>
	<KnownType(GetType(BusinessData))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Left out of the message while it is Nothing. That is the case until the getter is read
		''' or the setter is given an object.
		''' </summary>
		<DataMember(Name:="BusinessData", EmitDefaultValue:=False)>
		Private m_BusinessData As BusinessData

		Public Property BusinessData As BusinessData
			Get
				' After deserialization this field is Nothing if the sender omitted it. This
				' getter fills that gap the first time the property is read.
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

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="BusinessData", EmitDefaultValue:=False)>
		Private m_BusinessData As BusinessData

		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set
				Me.m_Success = Value
			End Set
		End Property

		Public Property BusinessData As BusinessData
			Get
				If m_BusinessData Is Nothing Then m_BusinessData = New BusinessData
				Return m_BusinessData
			End Get
			Set
				m_BusinessData = Value
			End Set
		End Property


	End Class

	''' <summary>
	''' The wrapper name fixes the outer element of the message, so both ends must use the same
	''' string.
	''' </summary>
	<MessageContract(WrapperName:="AddReminderNotice.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="AddReminderNotice.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
