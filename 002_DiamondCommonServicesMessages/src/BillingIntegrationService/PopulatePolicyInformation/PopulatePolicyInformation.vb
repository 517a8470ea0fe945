' Defines the message pair that sends a policy as an XML string and gets back a success flag,
' print data as raw bytes, and a document URL. Each payload class normalizes its one string field
' in order. A blank value is set to Nothing before writing, so EmitDefaultValue drops it, and it
' is reset to String.Empty after writing and after reading. The byte array and the flag get no
' such handling.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingIntegrationService.PopulatePolicyInformation
	<DataContract(Name:="PopulatePolicyInformationRequestData")>
	Public Class RequestData
		Inherits RequestDataBase

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' The whole XML text travels as one string member; whitespace-only XML counts as blank and
		''' is not sent.
		''' </summary>
		<DataMember(Name:="PolicyXml", EmitDefaultValue:=False)>
		Private m_PolicyXml As String
		Public Property PolicyXml() As String
			Get
				Return m_PolicyXml
			End Get
			Set(value As String)
				m_PolicyXml = value
			End Set
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_PolicyXml) Then
				m_PolicyXml = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_PolicyXml Is Nothing Then
				m_PolicyXml = String.Empty
			End If
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_PolicyXml Is Nothing Then
				m_PolicyXml = String.Empty
			End If
		End Sub
	End Class

	<DataContract(Name:="PopulatePolicyInformationResponseData")>
	Public Class ResponseData
		Inherits ResponseDataBase

		Public Sub New()
			MyBase.New()
		End Sub

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' A Nothing array is omitted and arrives as Nothing, since the hooks below touch only
		''' DocumentUrl.
		''' </summary>
		<DataMember(Name:="PrintData", EmitDefaultValue:=False)>
		Private m_PrintData As Byte()
		Public Property PrintData() As Byte()
			Get
				Return m_PrintData
			End Get
			Set(ByVal value As Byte())
				m_PrintData = value
			End Set
		End Property

		<DataMember(Name:="DocumentUrl", EmitDefaultValue:=False)>
		Private m_DocumentUrl As String
		Public Property DocumentUrl() As String
			Get
				Return m_DocumentUrl
			End Get
			Set(ByVal value As String)
				m_DocumentUrl = value
			End Set
		End Property


		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_DocumentUrl) Then
				m_DocumentUrl = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_DocumentUrl Is Nothing Then
				m_DocumentUrl = String.Empty
			End If
		End Sub

		''' <summary>
		''' After reading, an absent URL becomes String.Empty, so callers need not check for
		''' Nothing.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_DocumentUrl Is Nothing Then
				m_DocumentUrl = String.Empty
			End If
		End Sub

	End Class

	''' <summary>
	''' The wrapper name is the element the message body is wrapped in, so renaming it changes the
	''' wire format for existing clients.
	''' </summary>
	<MessageContract(WrapperName:="PopulatePolicyInformationRequest")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	<MessageContract(WrapperName:="PopulatePolicyInformationResponse")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
