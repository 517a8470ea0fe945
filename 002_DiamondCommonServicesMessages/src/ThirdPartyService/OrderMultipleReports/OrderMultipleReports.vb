' Defines the messages for ordering several reports in one call. RequestData holds one ProductType
' and a collection of MultipleReportRequestItem entries. Each entry names its own policy, image
' and unit, along with per-item flags, a driver license state and a last report date. ResponseData
' returns a collection of ThirdPartyData results, and both collection getters create an empty
' collection when the field is Nothing. Request and Response bind the bodies to the generic
' message bases under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.OrderMultipleReports

	<DataContract()>
	<KnownType(GetType(MultipleReportRequestItem))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A single product type applies to the whole batch, since the items carry none of their
		''' own.
		''' </summary>
		<DataMember(Name:="ProductType", EmitDefaultValue:=False)>
		Private m_ProductType As Enums.ThirdParty.ChoicePoint.ProductType

		<DataMember(Name:="ReportRequests", EmitDefaultValue:=False)>
		Private m_ReportRequests As InsCollection(Of MultipleReportRequestItem)

		Public Property ProductType() As Enums.ThirdParty.ChoicePoint.ProductType
			Get
				Return m_ProductType
			End Get
			Set(ByVal value As Enums.ThirdParty.ChoicePoint.ProductType)
				m_ProductType = value
			End Set
		End Property

		Public Property ReportRequests() As InsCollection(Of MultipleReportRequestItem)
			Get
				' Only the property creates the collection, while the serializer works on the
				' field. A request whose ReportRequests was never touched sends no element, and
				' the receiver still gets an empty collection from this getter.
				If m_ReportRequests Is Nothing Then m_ReportRequests = New InsCollection(Of MultipleReportRequestItem)
				Return m_ReportRequests
			End Get
			Set(value As InsCollection(Of MultipleReportRequestItem))
				m_ReportRequests = value
			End Set
		End Property

		'===
		'=== Serialization Control
		'===
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

		End Sub


		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

		End Sub

	End Class

	''' <summary>
	''' Each item is serialized as its own data contract inside ReportRequests. Its Integer and
	''' Boolean members are dropped when 0 or False; for example, an item with UnitNum 0 carries no
	''' UnitNum element and reads back as 0.
	''' </summary>
	<DataContract()>
	Public Class MultipleReportRequestItem
		Inherits InsObject

		<DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
		Private m_UnitNum As Integer

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer

		<DataMember(Name:="ReportSpecificFlag", EmitDefaultValue:=False)>
		Private m_ReportSpecificFlag As Boolean


		<DataMember(Name:="DriverLicenseStateId", EmitDefaultValue:=False)>
		Private m_DriverLicenseStateId As Integer

		''' <summary>
		''' Omitted when it equals Date's default value, which then comes back as that same default.
		''' </summary>
		<DataMember(Name:="LastReportDate", EmitDefaultValue:=False)>
		Private m_LastReportDate As Date

		<DataMember(Name:="RenewalPreProcess", EmitDefaultValue:=False)>
		Private m_RenewalPreProcess As Boolean

		<DataMember(Name:="BatchOrder", EmitDefaultValue:=False)>
		Private m_BatchOrder As Boolean

		Public Property UnitNum() As Integer
			Get
				Return m_UnitNum
			End Get
			Set(ByVal value As Integer)
				m_UnitNum = value
			End Set
		End Property


		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

		Public Property ReportSpecificFlag() As Boolean
			Get
				Return m_ReportSpecificFlag
			End Get
			Set(ByVal value As Boolean)
				m_ReportSpecificFlag = value
			End Set
		End Property

		Public Property DriverLicenseStateId() As Integer
			Get
				Return m_DriverLicenseStateId
			End Get
			Set(ByVal value As Integer)
				m_DriverLicenseStateId = value
			End Set
		End Property


		Public Property LastReportDate() As Date
			Get
				Return m_LastReportDate
			End Get
			Set(ByVal value As Date)
				m_LastReportDate = value
			End Set
		End Property

		Public Property RenewalPreProcess() As Boolean
			Get
				Return m_RenewalPreProcess
			End Get
			Set(ByVal value As Boolean)
				m_RenewalPreProcess = value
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


	End Class

	<DataContract()>
	<KnownType(GetType(ThirdPartyData))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The wire name DriverItems differs from the ReportItems property name. Messages use
		''' DriverItems, so renaming this member would change the contract.
		''' </summary>
		<DataMember(Name:="DriverItems", EmitDefaultValue:=False)>
		Private m_ReportItems As InsCollection(Of ThirdPartyData)

		Public Property ReportItems() As InsCollection(Of ThirdPartyData)
			Get
				' Returns an empty collection rather than Nothing when no results were set or
				' received.
				If m_ReportItems Is Nothing Then m_ReportItems = New InsCollection(Of ThirdPartyData)
				Return m_ReportItems
			End Get
			Set(value As InsCollection(Of ThirdPartyData))
				m_ReportItems = value
			End Set
		End Property

		'===
		'=== Serialization Control
		'===
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

		End Sub


		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

		End Sub


	End Class

	<MessageContract(WrapperName:="OrderMultipleReports.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="OrderMultipleReports.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
