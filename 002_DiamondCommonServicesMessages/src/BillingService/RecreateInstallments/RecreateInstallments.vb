' Message types that ask the billing service to recreate installments from one BusinessData
' object, with a success flag in the response. The request creates its BusinessData on first read,
' so callers can fill it without constructing one.
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.RecreateInstallments

	''' <remarks>
	''' </remarks>
	<DataContract(), KnownType(GetType(BusinessData))> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Has no initializer, so the field is Nothing until it is set, read or deserialized.
		''' Nothing is omitted from the message.
		''' </summary>
		<DataMember(Name:="BusinessData", EmitDefaultValue:=False)> _
		Private m_BusinessData As BusinessData

		Public Property BusinessData() As BusinessData
			Get
				' Lazy creation also covers a received message in which BusinessData was omitted.
				If m_BusinessData Is Nothing Then
					m_BusinessData = New BusinessData()
				End If
				Return m_BusinessData
			End Get
			Set(ByVal value As BusinessData)
				' Nothing is accepted here; the next read then creates a new empty BusinessData.
				m_BusinessData = value
			End Set
		End Property
	End Class

	''' <remarks>
	''' </remarks>
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <remarks>
		''' </remarks>
		Public Property Success() As Boolean
			Get
				' False is not written and reads back as False.
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="RecreateInstallments.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="RecreateInstallments.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
