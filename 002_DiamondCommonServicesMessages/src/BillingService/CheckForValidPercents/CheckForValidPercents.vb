' Sends a pay plan id to a percent-check operation and returns the result as a string.
' Serialization hooks on the response keep a blank string out of the message and leave the field
' non-Nothing on both sides afterward.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace BillingService.CheckForValidPercents
	
	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)>
		Private m_billingpayplanid As Long
		Public Property BillingPayPlanId As Long
			Get
				Return m_billingpayplanid
			End Get
			Set
				m_billingpayplanid = Value
			End Set
		End Property

		Public Sub New()
		End Sub
	End Class

	<DataContract>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Output", EmitDefaultValue:=False)>
		Private m_output As String
		Public Property Output As String
			Get
				Return m_output
			End Get
			Set
				m_output = Value
			End Set
		End Property

		''' <summary>
		''' Runs just before writing and turns an empty or whitespace value into Nothing, so
		''' EmitDefaultValue False drops the element; for example, "  " is not sent at all.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			If String.IsNullOrWhiteSpace(m_output) Then m_output = Nothing
		End Sub

		''' <summary>
		''' Runs after writing and puts String.Empty back in place of Nothing, so the sender's
		''' object ends with "" rather than its original whitespace.
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			If m_output Is Nothing Then m_output = String.Empty
		End Sub

		''' <summary>
		''' An omitted element leaves the field Nothing after reading, and this replaces it with
		''' String.Empty for the receiver.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			If m_output Is Nothing Then m_output = String.Empty
		End Sub
	End Class
	
	<MessageContract(WrapperName:="CheckForValidPercents.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="CheckForValidPercents.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
