' Message contracts for loading loss-notice airports. The request holds master id, image number,
' version id and package part number keys. The response returns an InsCollection of LnAirport and
' a Success flag inside its named wrapper.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.LoadLossNoticeAirports

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
		Private m_ClaimLnMasterId As Integer

		<DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
		Private m_ClaimLnImageNum As Integer

		''' <summary>
		''' VersionId and PackagePartNum match the loss-notice aircraft request, with the same wire
		''' names. A value of 0 is not sent.
		''' </summary>
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
		Private m_VersionId As Integer

		<DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
		Private m_PackagePartNum As Integer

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

		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(value As Integer)
				m_VersionId = value
			End Set
		End Property

		Public Property PackagePartNum() As Integer
			Get
				Return m_PackagePartNum
			End Get
			Set(value As Integer)
				m_PackagePartNum = value
			End Set
		End Property
	End Class

	<DataContract()> _
	<KnownType(GetType(LnAirport))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="LnAirports", EmitDefaultValue:=False)> _
		Private m_LnAirports As InsCollection(Of LnAirport)

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <summary>
		''' Unlike the airport AI response, this getter has no fallback. An unset collection stays
		''' Nothing, is left out on the wire, and reaches the client as Nothing.
		''' </summary>
		Public Property LnAirports() As InsCollection(Of LnAirport)
			Get
				Return m_LnAirports
			End Get
			Set(value As InsCollection(Of LnAirport))
				m_LnAirports = value
			End Set
		End Property

		''' <summary>
		''' Only True is written, so a client cannot tell a False Success from a missing element.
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
		''' These hooks are empty, but the serializer calls them on every write and read.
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

	''' <summary>
	''' WrapperName sets the name of the wrapping element of the message body. Changing it changes
	''' the message shape clients must send.
	''' </summary>
	<MessageContract(WrapperName:="LoadLossNoticeAirports.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadLossNoticeAirports.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
