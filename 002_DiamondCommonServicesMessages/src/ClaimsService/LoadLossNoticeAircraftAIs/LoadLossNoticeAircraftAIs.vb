' Message contracts for loading loss-notice aircraft AIs. The request holds a master id, an image
' number and an aircraft number. The response returns an InsCollection of LnAircraftAI and a
' Success flag. The collection getter never hands back Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.LoadLossNoticeAircraftAIs

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
		Private m_ClaimLnMasterId As Integer

		<DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
		Private m_ClaimLnImageNum As Integer

		''' <summary>
		''' This is sent next to ClaimLnMasterId and ClaimLnImageNum. A 0 in any of them is left out
		''' of the message and reads back as 0.
		''' </summary>
		<DataMember(Name:="ClaimLnAircraftNum", EmitDefaultValue:=False)> _
		Private m_ClaimLnAircraftNum As Integer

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

		Public Property ClaimLnAircraftNum() As Integer
			Get
				Return m_ClaimLnAircraftNum
			End Get
			Set(value As Integer)
				m_ClaimLnAircraftNum = value
			End Set
		End Property
	End Class

	<DataContract()> _
	<KnownType(GetType(LnAircraftAI))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="LnAircraftAIs", EmitDefaultValue:=False)> _
		Private m_LnAircraftAIs As InsCollection(Of LnAircraftAI)

		''' <summary>
		''' Only True is written. A client reading False cannot tell failure from a missing element.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean


		''' <summary>
		''' The getter creates an empty collection on first read, so callers never get Nothing, and
		''' setting Nothing only lasts until the next read. Once created, the empty collection is
		''' written rather than left out.
		''' </summary>
		Public Property LnAircraftAIs() As InsCollection(Of LnAircraftAI)
			Get
				If m_LnAircraftAIs Is Nothing Then
					m_LnAircraftAIs = New InsCollection(Of LnAircraftAI)
				End If
				Return m_LnAircraftAIs
			End Get
			Set(value As InsCollection(Of LnAircraftAI))
				m_LnAircraftAIs = value
			End Set
		End Property

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' These hooks are empty, but they run on every write and read, so any code added here
		''' affects each response.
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

	<MessageContract(WrapperName:="LoadLossNoticeAircraftAIs.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadLossNoticeAircraftAIs.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
