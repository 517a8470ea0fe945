' Defines the messages for ordering commercial auto data prefill for a policy image. The request
' carries the image plus flags for batch ordering, saving the request, system generation and
' renewal preprocessing. The response returns a ThirdPartyData result and two free-text processing
' status strings. ResponseData normalizes those strings with serialization callbacks, so blank
' values are left off the wire and read back as String.Empty. Request and Response bind the bodies
' to the generic message bases under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.OrderAutoDataPrefillCommercial

	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		' policy id and policy image num are on the request and can serve as the query parameters
		<DataMember(Name:="BatchOrder", EmitDefaultValue:=False)>
		Private m_BatchOrder As Boolean

		''' <summary>
		''' All four Boolean flags use EmitDefaultValue False, so only True values are written and a
		''' missing flag reads as False on the receiver.
		''' </summary>
		<DataMember(Name:="SaveRequest", EmitDefaultValue:=False)>
		Private m_SaveRequest As Boolean

		''' <summary>
		''' The image is left out when Nothing, and the getter does not create one, so a receiver
		''' sees Nothing if the sender set none.
		''' </summary>
		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
		Private m_PolicyImage As Image

		<DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
		Private m_SystemGenerated As Boolean

        <DataMember(Name:="RenewalPreProcess", EmitDefaultValue:=False)>
        Private m_RenewalPreProcess As Boolean


		Public Property BatchOrder() As Boolean
			Get
				Return m_BatchOrder
			End Get
			Set(ByVal value As Boolean)
				m_BatchOrder = value
			End Set
		End Property

        Public Property SaveRequest() As Boolean
            Get
                Return m_SaveRequest
            End Get
            Set(ByVal Value As Boolean)
                m_SaveRequest = Value
            End Set
        End Property


        Public Property PolicyImage() As Image
			Get
				Return m_PolicyImage
			End Get
			Set(ByVal Value As Image)
				m_PolicyImage = Value
			End Set
		End Property

		Public Property SystemGenerated() As Boolean
			Get
				Return m_SystemGenerated
			End Get
			Set(ByVal Value As Boolean)
				m_SystemGenerated = Value
			End Set
		End Property

        Public Property RenewalPreProcess() As Boolean
            Get
                Return m_RenewalPreProcess
            End Get
            Set(ByVal Value As Boolean)
                m_RenewalPreProcess = Value
            End Set
        End Property

    End Class

	<DataContract()> _
	Public Class ResponseData : Inherits ResponseDataBase

		' policy id and policy image num are inherited from base for response. They were sent in the request
		' and are mirrored in the response.

		<DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)>
		Private m_ThirdPartyData As ThirdPartyData

		''' <summary>
		''' The Empty initializers below do not run when the serializer creates this object.
		''' OnDeserializedMethod is what keeps these two strings from being Nothing after a read.
		''' </summary>
		<DataMember(Name:="AdditionalDriverDiscoveryProcessingStatus", EmitDefaultValue:=False)>
		Private m_AdditionalDriverDiscoveryProcessingStatus As String = String.Empty

        <DataMember(Name:="VinServicesProcessingStatus", EmitDefaultValue:=False)>
        Private m_VinServicesProcessingStatus As String = String.Empty

        ''' <summary>
        ''' Unlike the report load responses, this getter returns Nothing when no ThirdPartyData was
        ''' set or received.
        ''' </summary>
        Public Property ThirdPartyData() As ThirdPartyData
			Get
				Return m_ThirdPartyData
			End Get
			Set(ByVal Value As ThirdPartyData)
				m_ThirdPartyData = Value
			End Set
		End Property

		Public Property AdditionalDriverDiscoveryProcessingStatus() As String
			Get
				Return m_AdditionalDriverDiscoveryProcessingStatus
			End Get
			Set(Value As String)
				m_AdditionalDriverDiscoveryProcessingStatus = Value
			End Set
		End Property

        Public Property VinServicesProcessingStatus() As String
            Get
                Return m_VinServicesProcessingStatus
            End Get
            Set(ByVal Value As String)
                m_VinServicesProcessingStatus = Value
            End Set
        End Property

        '===
        '=== Serialization Control
        '===
        <OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			'--- reset all strings
			If String.IsNullOrWhiteSpace(m_AdditionalDriverDiscoveryProcessingStatus) Then m_AdditionalDriverDiscoveryProcessingStatus = Nothing
            ' Whitespace-only status text is turned into Nothing so that it is omitted. For
            ' example, a status of a single space is not sent, and the receiver reads
            ' String.Empty.
            If String.IsNullOrWhiteSpace(m_VinServicesProcessingStatus) Then m_VinServicesProcessingStatus = Nothing

        End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			'--- reset null strings
			If m_AdditionalDriverDiscoveryProcessingStatus Is Nothing Then m_AdditionalDriverDiscoveryProcessingStatus = String.Empty
            ' Restores Empty on the sending object after the write, so in memory the statuses
            ' never stay Nothing. Blank text that was cleared before the write stays Empty.
            If m_VinServicesProcessingStatus Is Nothing Then m_VinServicesProcessingStatus = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            '--- reset null strings
            If m_AdditionalDriverDiscoveryProcessingStatus Is Nothing Then m_AdditionalDriverDiscoveryProcessingStatus = String.Empty
            ' Covers statuses absent from the message, since field initializers were skipped
            ' during deserialization.
            If m_VinServicesProcessingStatus Is Nothing Then m_VinServicesProcessingStatus = String.Empty

        End Sub


    End Class

	<System.ServiceModel.MessageContract(WrapperName:="OrderAutoDataPrefillCommercial.Request")> _
	Public Class Request : Inherits RequestBase(Of RequestData)

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="OrderAutoDataPrefillCommercial.Response")> _
	Public Class Response : Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
