' Defines the messages for ordering a DHI driver search on a policy image. The request lists the
' driver numbers to search and a lookback date range. It also carries the same batch, save, system
' and renewal flags as the prefill order, plus whether to send driver addresses. The response
' returns a ThirdPartyData that its getter creates when missing. Request and Response bind the
' bodies to the generic message bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty


Namespace ThirdPartyService.OrderDHIDriverSearch
	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		''' <summary>
		''' The New ArrayList initializer is skipped on deserialization. If the sender set
		''' DriverNums to Nothing, the member is omitted and the receiver's DriverNums is Nothing,
		''' not an empty list. An empty list is still written.
		''' </summary>
		<DataMember(Name:="DriverNums", EmitDefaultValue:=False)>
		Private m_DriverNums As New ArrayList

		<DataMember(Name:="BatchOrder", EmitDefaultValue:=False)>
		Private m_BatchOrder As Boolean

		<DataMember(Name:="SaveRequest", EmitDefaultValue:=False)>
		Private m_SaveRequest As Boolean

		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
		Private m_PolicyImage As Image

		<DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
		Private m_SystemGenerated As Boolean

        <DataMember(Name:="RenewalPreProcess", EmitDefaultValue:=False)>
        Private m_RenewalPreProcess As Boolean


		''' <summary>
		''' The initial value is not DateTime's default, so both lookback dates are written even
		''' when never set. Only DateTime.MinValue would be omitted, and a missing date then arrives
		''' as MinValue rather than this initial value.
		''' </summary>
		<DataMember(Name:="LookbackStartDate", EmitDefaultValue:=False)>
		Private m_LookbackStartDate As DateTime = New DateTime(1800, 1, 1)

		<DataMember(Name:="LookbackEndDate", EmitDefaultValue:=False)>
		Private m_LookbackEndDate As DateTime = New DateTime(1800, 1, 1)

		''' <summary>
		''' EmitDefaultValue True makes False get written too. This matters because the True
		''' initializer does not run on deserialization, so an omitted member would read as False.
		''' </summary>
		<DataMember(Name:="SendDriverAddress", EmitDefaultValue:=True)>
		Private m_SendDriverAddress As Boolean = True

		Public Property DriverNums() As ArrayList
			Get
				Return m_DriverNums
			End Get
			Set(ByVal value As ArrayList)
				m_DriverNums = value
			End Set
		End Property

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

        Public Property LookbackStartDate() As DateTime
			Get
				Return m_LookbackStartDate
			End Get
			Set(ByVal Value As DateTime)
				m_LookbackStartDate = Value
			End Set
		End Property

		Public Property LookbackEndDate() As DateTime
			Get
				Return m_LookbackEndDate
			End Get
			Set(ByVal Value As DateTime)
				m_LookbackEndDate = Value
			End Set
		End Property

		Public Property SendDriverAddress() As Boolean
			Get
				Return m_SendDriverAddress
			End Get
			Set(ByVal Value As Boolean)
				m_SendDriverAddress = Value
			End Set
		End Property


	End Class

	<DataContract()> _
	Public Class ResponseData : Inherits ResponseDataBase

		<DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)>
		Private m_ThirdPartyData As ThirdPartyData

		Public Property ThirdPartyData() As ThirdPartyData
			Get
				' Creates and keeps an empty ThirdPartyData on first read, so callers never get
				' Nothing. A response read before serializing then sends that empty object.
				If m_ThirdPartyData Is Nothing Then m_ThirdPartyData = New ThirdPartyData
				Return m_ThirdPartyData
			End Get
			Set(ByVal Value As ThirdPartyData)
				m_ThirdPartyData = Value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="OrderDHIDriverSearch.Request")> _
	Public Class Request : Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="OrderDHIDriverSearch.Response")> _
	Public Class Response : Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
