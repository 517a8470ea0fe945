' Defines the messages for applying a charge or credit. The request carries an
' ApplyChargeCreditType object, a date, and an optional BusinessData object. The response returns
' a success flag and a list of print GUIDs. The response's three serialization callbacks omit an
' empty GUID array from the wire and restore it to an empty, non-null array afterwards and after
' reading.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Linq
Namespace BillingService.ApplyCharge

	<DataContract()>
	<KnownType(GetType(ApplyChargeCreditType))>
	<KnownType(GetType(BusinessData))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ApplyChargeCredit", EmitDefaultValue:=False)>
		Private m_ApplyChargeCredit As ApplyChargeCreditType

		''' <summary>
		''' Stored as InsDateTime with no default created. If the sender omits it, the value is
		''' whatever the serializer leaves in the field.
		''' </summary>
		<DataMember(Name:="ChargeCreditDate", EmitDefaultValue:=False)>
		Private m_ChargeCreditDate As InsDateTime

		<DataMember(Name:="BusinessData", EmitDefaultValue:=False)>
		Private m_BusinessData As BusinessData

		Public Property ApplyChargeCredit As ApplyChargeCreditType
			Get
				If m_ApplyChargeCredit Is Nothing Then m_ApplyChargeCredit = New ApplyChargeCreditType
				Return m_ApplyChargeCredit
			End Get
			Set
				m_ApplyChargeCredit = Value
			End Set
		End Property

		Public Property ChargeCreditDate As InsDateTime
			Get
				Return Me.m_ChargeCreditDate
			End Get
			Set
				Me.m_ChargeCreditDate = Value
			End Set
		End Property

		''' <summary>
		''' Returns Nothing when unset. Only ApplyChargeCredit in this request is created on demand.
		''' </summary>
		Public Property BusinessData As BusinessData
			Get
				Return Me.m_BusinessData
			End Get
			Set
				Me.m_BusinessData = Value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="printGUIDs", EmitDefaultValue:=False)>
		Private m_printGUIDs() As String

		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set
				Me.m_Success = Value
			End Set
		End Property

		Public Property printGUIDs As String()
			Get
				Return Me.m_printGUIDs
			End Get
			Set
				Me.m_printGUIDs = Value
			End Set
		End Property
		''' <summary>
		''' Drops a zero-length array to Nothing before writing. For example, an array with 0
		''' entries is not sent, while an array with 3 entries is sent intact.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If m_printGUIDs IsNot Nothing AndAlso m_printGUIDs.Count = 0 Then m_printGUIDs = Nothing
		End Sub

		''' <summary>
		''' Runs after writing and swaps Nothing back to an empty array.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_printGUIDs Is Nothing Then m_printGUIDs = New String() {}
		End Sub

		''' <summary>
		''' Ensures a received response always exposes an array, even when the sender omitted the
		''' element.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_printGUIDs Is Nothing Then m_printGUIDs = New String() {}
		End Sub

	End Class

	<MessageContract(WrapperName:="ApplyCharge.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="ApplyCharge.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
