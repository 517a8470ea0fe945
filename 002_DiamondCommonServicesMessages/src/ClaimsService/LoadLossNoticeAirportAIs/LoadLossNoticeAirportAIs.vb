' Message contracts for loading loss-notice airport AIs. The request holds a master id, an image
' number and an airport number. The response returns an InsCollection of LnAirportAI and a Success
' flag. The collection getter always returns a collection, never Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.LoadLossNoticeAirportAIs

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
		Private m_ClaimLnMasterId As Integer

		<DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
		Private m_ClaimLnImageNum As Integer

		''' <summary>
		''' This is the airport-number counterpart of the aircraft number in the aircraft AI
		''' request. A value of 0 is left out on the wire.
		''' </summary>
		<DataMember(Name:="ClaimLnAirportNum", EmitDefaultValue:=False)> _
		Private m_ClaimLnAirportNum As Integer

		Public Property ClaimLnMasterId() As Integer
			Get
				Return m_ClaimLnMasterId
			End Get
			Set(value As Integer)
				m_ClaimLnMasterId = value
			End Set
		End Property

		Public Property ClaimLnImageNum() As Integer
			Get
				Return m_ClaimLnImageNum
			End Get
			Set(value As Integer)
				m_ClaimLnImageNum = value
			End Set
		End Property

		Public Property ClaimLnAirportNum() As Integer
			Get
				Return m_ClaimLnAirportNum
			End Get
			Set(value As Integer)
				m_ClaimLnAirportNum = value
			End Set
		End Property
	End Class

	''' <summary>
	''' KnownType registers LnAirportAI with the serializer for the collection items.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(LnAirportAI))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="LnAirportAIs", EmitDefaultValue:=False)> _
		Private m_LnAirportAIs As InsCollection(Of LnAirportAI)

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <summary>
		''' The getter swaps Nothing for a new empty InsCollection, so setting Nothing has no
		''' lasting effect. An empty collection created this way is serialized, not left out.
		''' </summary>
		Public Property LnAirportAIs() As InsCollection(Of LnAirportAI)
			Get
				If m_LnAirportAIs Is Nothing Then
					m_LnAirportAIs = New InsCollection(Of LnAirportAI)
				End If
				Return m_LnAirportAIs
			End Get
			Set(value As InsCollection(Of LnAirportAI))
				m_LnAirportAIs = value
			End Set
		End Property

		''' <summary>
		''' Success is written only when True, so False and a missing element deserialize the same.
		''' </summary>
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' These hooks are empty. The serializer still calls them at each stage, so they add no
		''' behavior now.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
	End Class

	<MessageContract(WrapperName:="LoadLossNoticeAirportAIs.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadLossNoticeAirportAIs.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
