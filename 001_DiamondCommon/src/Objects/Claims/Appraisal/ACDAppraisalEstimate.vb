' Holds one estimate record as a data-contract object. Each field is mapped to a table column
' through DataField and to a contract member through DataMember. Reads return the backing field,
' and every setter passes through the inherited SetFieldValue along with its property name. The
' nested RepairFacility object is reached through the Children registry, which is built on first
' use. Three serialization hooks form a round trip: before writing, empty dates and blank strings
' become Nothing so EmitDefaultValue:=False drops them, and after writing or reading they are set
' back to empty values.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal

	''' <summary>
	''' The trailing column names in DataTable are the same columns as the first three DataField
	''' fields below, so rename them together.
	''' </summary>
	<Serializable()> _
	<DataContract(Name:="ACDAppraisalEstimate", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "ACDAppraisalEstimate", "", "claimcontrol_id", "claimcontrolvehicle_num", "acdappraisalestimate_num")> _
	Public Class ACDAppraisalEstimate
		Inherits InsTableObject

#Region " Constructors "

		Public Sub New()
			MyBase.New()

		End Sub

#End Region

#Region " Fields "

		''' <summary>
		''' With EmitDefaultValue:=False, an Int32, Decimal or Boolean member equal to its type
		''' default is left out of the contract output; for example, an EstimateAmount of 0D or a
		''' SentEstimateCopyToOwner of False is not written. A reader that finds no member keeps
		''' that same default, so the value survives the round trip.
		''' </summary>
		<DataField("claimcontrol_id")> _
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Protected m_ClaimControlId As Int32

		<DataField("claimcontrolvehicle_num")> _
		<DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> _
		Protected m_ClaimControlVehicleNum As Int32

		<DataField("acdappraisalestimate_num")> _
		<DataMember(Name:="ACDAppraisalEstimateNum", EmitDefaultValue:=False)> _
		Protected m_ACDAppraisalEstimateNum As Int32

		<DataField("acdestimatetype_id")> _
		<DataMember(Name:="ACDEstimateTypeId", EmitDefaultValue:=False)> _
		Protected m_ACDEstimateTypeId As Int32

		<DataField("acdclaimappraisalstatus_id")> _
		<DataMember(Name:="ACDClaimAppraisalStatusId", EmitDefaultValue:=False)> _
		Protected m_ACDClaimAppraisalStatusId As Int32

		<DataField("estimate_amount")> _
		<DataMember(Name:="EstimateAmount", EmitDefaultValue:=False)> _
		Protected m_EstimateAmount As Decimal

		<DataField("depreciation_amount")> _
		<DataMember(Name:="DepreciationAmount", EmitDefaultValue:=False)> _
		Protected m_DepreciationAmount As Decimal

		<DataField("betterment_amount")> _
		<DataMember(Name:="BettermentAmount", EmitDefaultValue:=False)> _
		Protected m_BettermentAmount As Decimal

		<DataField("net_total")> _
		<DataMember(Name:="NetTotal", EmitDefaultValue:=False)> _
		Protected m_NetTotal As Decimal

		<DataField("inspectionsite_vehiclelocationtype_id")> _
		<DataMember(Name:="InspectionSiteVehicleLocationTypeId", EmitDefaultValue:=False)> _
		Protected m_InspectionSiteVehicleLocationTypeId As Int32

		<DataField("total_labor_hours")> _
		<DataMember(Name:="TotalLaborHours", EmitDefaultValue:=False)> _
		Protected m_TotalLaborHours As Int32

		<DataField("days_to_repair")> _
		<DataMember(Name:="DaysToRepair", EmitDefaultValue:=False)> _
		Protected m_DaysToRepair As Int32

		<DataField("sent_estimate_copy_to_owner")> _
		<DataMember(Name:="SentEstimateCopyToOwner", EmitDefaultValue:=False)> _
		Protected m_SentEstimateCopyToOwner As Boolean

		''' <summary>
		''' This is the only string field with an initializer, so OpenItems and RepairNotes start as
		''' Nothing on a new object; the serialization hooks below set all three to String.Empty
		''' after a write or read.
		''' </summary>
		<DataField("sent_estimate_copy_type_dscr")> _
		<DataMember(Name:="SentEstimateCopyTypeDescription", EmitDefaultValue:=False)> _
		Protected m_SentEstimateCopyTypeDescription As String = String.Empty


		''' <summary>
		''' Empty values of both InsDateTime fields are switched to their Nothing state by
		''' OnSerializingMethod and switched back by the two later hooks.
		''' </summary>
		<DataField("sent_estimate_copy_date")> _
		<DataMember(Name:="SentEstimateCopyDate", EmitDefaultValue:=False)> _
		Protected m_SentEstimateCopyDate As InsDateTime

		<DataField("appointment_inspection_datetime")> _
		<DataMember(Name:="AppointmentInspectionDateTime", EmitDefaultValue:=False)> _
		Protected m_AppointmentInspectionDateTime As InsDateTime

		<DataField("open_items")> _
		<DataMember(Name:="OpenItems", EmitDefaultValue:=False)> _
		Protected m_OpenItems As String

		''' <summary>
		''' This member has a DataMember but no DataField, so no column is named for it here; it is
		''' registered in Children under the name RepairFacility.
		''' </summary>
		<DataMember(Name:="RepairFacility", EmitDefaultValue:=False)> _
		Protected m_RepairFacility As ACDAppraisalEstimateEntity

		<DataField("repair_notes")> _
		<DataMember(Name:="RepairNotes", EmitDefaultValue:=False)> _
		Protected m_RepairNotes As String

		''' <summary>
		''' Unlike the other DataField attributes, this one passes a second argument of True, and
		''' its setter passes False rather than True to SetFieldValue; keep both when changing this
		''' member.
		''' </summary>
		<DataField("acd_claim_identifier", True)> _
		<DataMember(Name:="ACDClaimIdentifier", EmitDefaultValue:=False)> _
		Protected m_ACDClaimIdentifier As Int32

		''' <summary>
		''' The field has no DataMember and is marked NonSerialized, so no serializer carries it,
		''' and the Children getter rebuilds it on first access after a copy is read back.
		''' </summary>
		<NonSerialized()> _
		Private m_Children As Children(Of ACDAppraisalEstimate)

#End Region

#Region " Properties "

		Public Property ClaimControlId() As Int32
			Get
				Return m_ClaimControlId
			End Get

			Set(ByVal value As Int32)
				' New properties should follow the same pattern: assign through SetFieldValue with
				' the property name instead of writing the field directly.
				Me.SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
			End Set

		End Property

		Public Property ClaimControlVehicleNum() As Int32
			Get
				Return m_ClaimControlVehicleNum
			End Get

			Set(ByVal value As Int32)
				Me.SetFieldValue(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
			End Set

		End Property

		Public Property ACDAppraisalEstimateNum() As Int32
			Get
				Return m_ACDAppraisalEstimateNum
			End Get

			Set(ByVal value As Int32)
				Me.SetFieldValue(m_ACDAppraisalEstimateNum, value, "ACDAppraisalEstimateNum", True)
			End Set

		End Property

		Public Property ACDEstimateTypeId() As Int32
			Get
				Return m_ACDEstimateTypeId
			End Get

			Set(ByVal value As Int32)
				Me.SetFieldValue(m_ACDEstimateTypeId, value, "ACDEstimateTypeId", True)
			End Set

		End Property

		Public Property ACDClaimAppraisalStatusId() As Int32
			Get
				Return m_ACDClaimAppraisalStatusId
			End Get

			Set(ByVal value As Int32)
				Me.SetFieldValue(m_ACDClaimAppraisalStatusId, value, "ACDClaimAppraisalStatusId", True)
			End Set

		End Property

		Public Property EstimateAmount() As Decimal
			Get
				Return m_EstimateAmount
			End Get

			Set(ByVal value As Decimal)
				Me.SetFieldValue(m_EstimateAmount, value, "EstimateAmount", True)
			End Set

		End Property


		Public Property DepreciationAmount() As Decimal
			Get
				Return m_DepreciationAmount
			End Get

			Set(ByVal value As Decimal)
				Me.SetFieldValue(m_DepreciationAmount, value, "DepreciationAmount", True)
			End Set

		End Property


		Public Property BettermentAmount() As Decimal
			Get
				Return m_BettermentAmount
			End Get

			Set(ByVal value As Decimal)
				Me.SetFieldValue(m_BettermentAmount, value, "BettermentAmount", True)
			End Set

		End Property

		Public Property NetTotal() As Decimal
			Get
				Return m_NetTotal
			End Get

			Set(ByVal value As Decimal)
				Me.SetFieldValue(m_NetTotal, value, "NetTotal", True)
			End Set

		End Property

		Public Property InspectionSiteVehicleLocationTypeId() As Int32
			Get
				Return m_InspectionSiteVehicleLocationTypeId
			End Get

			Set(ByVal value As Int32)
				Me.SetFieldValue(m_InspectionSiteVehicleLocationTypeId, value, "InspectionSiteVehicleLocationTypeId", True)
			End Set

		End Property

		Public Property TotalLaborHours() As Int32
			Get
				Return m_TotalLaborHours
			End Get

			Set(ByVal value As Int32)
				Me.SetFieldValue(m_TotalLaborHours, value, "TotalLaborHours", True)
			End Set

		End Property

		Public Property DaysToRepair() As Int32
			Get
				Return m_DaysToRepair
			End Get

			Set(ByVal value As Int32)
				Me.SetFieldValue(m_DaysToRepair, value, "DaysToRepair", True)
			End Set

		End Property

		Public Property SentEstimateCopyToOwner() As Boolean
			Get
				Return m_SentEstimateCopyToOwner
			End Get

			Set(ByVal value As Boolean)
				Me.SetFieldValue(m_SentEstimateCopyToOwner, value, "SentEstimateCopyToOwner", True)
			End Set

		End Property


		Public Property SentEstimateCopyTypeDescription() As String
			Get
				Return m_SentEstimateCopyTypeDescription
			End Get

			Set(ByVal value As String)
				Me.SetFieldValue(m_SentEstimateCopyTypeDescription, value, "SentEstimateCopyTypeDescription", True)
			End Set

		End Property

		Public Property SentEstimateCopyDate() As InsDateTime
			Get
				Return m_SentEstimateCopyDate
			End Get

			Set(ByVal value As InsDateTime)
				Me.SetFieldValue(m_SentEstimateCopyDate, value, "SentEstimateCopyDate", True)
			End Set

		End Property

		Public Property AppointmentInspectionDateTime() As InsDateTime
			Get
				Return m_AppointmentInspectionDateTime
			End Get

			Set(ByVal value As InsDateTime)
				Me.SetFieldValue(m_AppointmentInspectionDateTime, value, "AppointmentInspectionDateTime", True)
			End Set

		End Property

		Public Property OpenItems() As String
			Get
				Return m_OpenItems
			End Get

			Set(ByVal value As String)
				Me.SetFieldValue(m_OpenItems, value, "OpenItems", True)
			End Set

		End Property

		Public Property RepairFacility() As ACDAppraisalEstimateEntity
			Get
				Return m_RepairFacility
			End Get

			Set(value As ACDAppraisalEstimateEntity)
				Me.SetFieldValue(m_RepairFacility, value, "RepairFacility", True)
			End Set

		End Property

		Public Property RepairNotes() As String
			Get
				Return m_RepairNotes
			End Get

			Set(ByVal value As String)
				Me.SetFieldValue(m_RepairNotes, value, "RepairNotes", True)
			End Set

		End Property

		Public Property ACDClaimIdentifier() As Int32
			Get
				Return m_ACDClaimIdentifier
			End Get

			Set(ByVal value As Int32)
				Me.SetFieldValue(m_ACDClaimIdentifier, value, "ACDClaimIdentifier", False)
			End Set

		End Property

		''' <summary>
		''' The registry is built on first access and then cached. It wraps the base class's
		''' Children and adds RepairFacility with a getter and setter lambda, so the facility is
		''' reachable through the same registry. The Nothing check keeps the registration from
		''' running a second time.
		''' </summary>
		Public Overrides ReadOnly Property Children As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of ACDAppraisalEstimate)(MyBase.Children)
					m_Children.Add(Of ACDAppraisalEstimateEntity)("RepairFacility", Function(x) x.RepairFacility, Sub(x, y) x.RepairFacility = y)
				End If

				Return m_Children
			End Get
		End Property

#End Region

#Region " Serialization "

		''' <summary>
		''' This hook runs just before writing. An empty date is set to its Nothing state, and a
		''' blank or whitespace-only string is set to Nothing, so with EmitDefaultValue:=False these
		''' are omitted rather than written as empty values; for example, a RepairNotes of three
		''' spaces becomes Nothing here.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If m_SentEstimateCopyDate.IsEmpty Then m_SentEstimateCopyDate.SetToNothing()

			If m_AppointmentInspectionDateTime.IsEmpty Then m_AppointmentInspectionDateTime.SetToNothing()

			If String.IsNullOrWhiteSpace(m_OpenItems) Then m_OpenItems = Nothing

			If String.IsNullOrWhiteSpace(m_RepairNotes) Then m_RepairNotes = Nothing

			If String.IsNullOrWhiteSpace(m_SentEstimateCopyTypeDescription) Then m_SentEstimateCopyTypeDescription = Nothing
		End Sub

		''' <summary>
		''' This hook undoes OnSerializingMethod once writing is done, returning the in-memory
		''' object to empty values. Blanks are not restored exactly: the three-space RepairNotes
		''' comes back as String.Empty.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_SentEstimateCopyDate.IsNothing Then m_SentEstimateCopyDate.SetToEmpty()

			If m_AppointmentInspectionDateTime.IsNothing Then m_AppointmentInspectionDateTime.SetToEmpty()

			If m_OpenItems Is Nothing Then m_OpenItems = String.Empty

			If m_RepairNotes Is Nothing Then m_RepairNotes = String.Empty

			If m_SentEstimateCopyTypeDescription Is Nothing Then m_SentEstimateCopyTypeDescription = String.Empty
		End Sub

		''' <summary>
		''' A data contract is read without running constructors or field initializers, and omitted
		''' members stay at their defaults, so this hook turns missing dates and strings into their
		''' empty forms. Its steps match OnSerializedMethod, so keep the two in step.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_SentEstimateCopyDate.IsNothing Then m_SentEstimateCopyDate.SetToEmpty()

			If m_AppointmentInspectionDateTime.IsNothing Then m_AppointmentInspectionDateTime.SetToEmpty()

			If m_OpenItems Is Nothing Then m_OpenItems = String.Empty

			If m_RepairNotes Is Nothing Then m_RepairNotes = String.Empty

			If m_SentEstimateCopyTypeDescription Is Nothing Then m_SentEstimateCopyTypeDescription = String.Empty

		End Sub

#End Region

	End Class

End Namespace
