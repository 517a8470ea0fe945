' Defines the messages for checking a routing number against a list, with a response that says
' whether it is valid. The request's hooks keep a blank routing number off the wire. After each
' serialize or deserialize pass, they turn Nothing into an empty string.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EFTService.ValidateRoutingNumberAgainstList

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)>
		Private m_RoutingNumber As String

		Public Property RoutingNumber() As String
			Get
				Return m_RoutingNumber
			End Get
			Set(ByVal value As String)
				m_RoutingNumber = value
			End Set
		End Property

#Region "Service Serializable"
		#Region "OnSerializing"
		''' <summary>
		''' A blank value, such as a string of spaces, becomes Nothing here so that it is left out
		''' of the message.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_RoutingNumber) Then m_RoutingNumber = Nothing
		End Sub

		#End Region
		#Region "OnSerialized"
		''' <summary>
		''' After writing, the field is set to empty rather than left as Nothing, so a blank input
		''' reads back on the sender as an empty string.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_RoutingNumber Is Nothing Then m_RoutingNumber = String.Empty
		End Sub
		#End Region
		#Region "OnDeserialized"
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' A routing number missing from the message arrives as Nothing and is replaced with an
			' empty string.
			If m_RoutingNumber Is Nothing Then m_RoutingNumber = String.Empty
		End Sub
		#End Region
#End Region

	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False result is not emitted, so the receiver gets False whether the number was judged
		''' invalid or the member was simply absent.
		''' </summary>
		<DataMember(Name:="IsValid", EmitDefaultValue:=False)>
		Private m_IsValid As Boolean

		Public Property IsValid() As Boolean
			Get
				Return m_IsValid
			End Get
			Set(ByVal value As Boolean)
				m_IsValid = value
			End Set
		End Property

	End Class
	<MessageContract(WrapperName:="ValidateRoutingNumberAgainstList.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="ValidateRoutingNumberAgainstList.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class
End Namespace
