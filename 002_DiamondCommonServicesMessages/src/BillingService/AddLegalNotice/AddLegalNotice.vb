' Defines the request and response messages for adding a legal notice. The request carries a
' single BusinessData object. The response returns a BusinessData object together with a Success
' flag. Request and Response wrap these payloads through the generic base classes, and the data
' contract serializer reads and writes the private fields directly.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.AddLegalNotice

	<DataContract()>
	<KnownType(GetType(BusinessData))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The serializer reads this field rather than the property. An object that was never
		''' touched through the getter therefore stays Nothing and is left out of the message.
		''' </summary>
		<DataMember(Name:="BusinessData", EmitDefaultValue:=False)>
		Private m_BusinessData As BusinessData

		Public Property BusinessData As BusinessData
			Get
				' Creates the object on first read, so callers can fill its members without a null
				' check. Setting the property to Nothing only means the next read creates a fresh,
				' empty object.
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
		''' Because EmitDefaultValue is False, a False result is not written at all. The receiver
		''' still reads False, since that is the Boolean default.
		''' </summary>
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

	<MessageContract(WrapperName:="AddLegalNotice.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="AddLegalNotice.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
