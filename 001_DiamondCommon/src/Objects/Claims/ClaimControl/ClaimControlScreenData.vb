' Holds the screen state for one claim control view: the claim itself, its policy banner text,
' related parties, vehicles, properties, aircraft, airports, appraisals, tab and tree selections,
' counters and sticky-note summaries. The object is built for data-contract and classic
' serialization, and each field names its own wire member. Most members are plain get/set wrappers
' over the fields. A few getters create an empty default on first read, so callers never see
' Nothing from them. Three serialization hooks work as a set. Before writing, blank strings and
' empty tree-node arrays become Nothing, so they are left out. After writing, and after reading,
' those fields are set back to String.Empty or empty arrays.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Attachments
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.Activity
Imports Diamond.Common.Objects.Claims.Appraisal
Imports Diamond.Common.Objects.Claims.PoliceFire
Imports Diamond.Common.Objects.Claims.Witness
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty
Imports System.Runtime.Serialization

Namespace Objects.Claims.ClaimControl
    <Serializable, DataContract, KnownType(GetType(TrackingType)),
        KnownType(GetType(ClaimControlVehicle)),
        KnownType(GetType(ClaimControlProperty)),
        KnownType(GetType(ClaimControlVehicleAppraisal)),
        KnownType(GetType(ClaimControlPropertyAppraisal)),
        KnownType(GetType(ClaimControlAircraft)),
        KnownType(GetType(ClaimControlAirport)),
        KnownType(GetType(ClaimControlAircraftAppraisal)),
        KnownType(GetType(ClaimControlAirportAppraisal)),
        KnownType(GetType(FirstPartySubrogation)),
        KnownType(GetType(WitnessList)),
        KnownType(GetType(AttachListItem)),
        KnownType(GetType(ComboData2)),
        KnownType(GetType(ClaimCoverageIssue)),
        KnownType(GetType(BifurcatedClaim)),
        KnownType(GetType(XactwareAppraisalEstimate)), KnownType(GetType(ClaimControlEventStatus)),
        KnownType(GetType(ClaimControlScreenData))>
    Partial Public Class ClaimControlScreenData
        Inherits InsObject

#Region " Fields "

        ''' <summary>
        ''' Holds a second instance of this same type, which is why the class lists itself as a
        ''' known type. With EmitDefaultValue False it is left out of the output while it is
        ''' Nothing. If it is set, the nested instance is serialized inside this one, together with
        ''' its own Original if that is set.
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)>
        Protected m_Original As ClaimControlScreenData
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer
        <DataMember(Name:="EditingClaim", EmitDefaultValue:=False)>
        Private m_EditingClaim As Boolean
        <DataMember(Name:="VerifyingPolicy", EmitDefaultValue:=False)>
        Private m_VerifyingPolicy As Boolean
        ''' <summary>
        ''' Each selected-tab field is written only when it is nonzero. A payload without it
        ''' deserializes to 0, and the matching property getter turns any value below 1 into that
        ''' tab's default.
        ''' </summary>
        <DataMember(Name:="SelectedClaimControlTab", EmitDefaultValue:=False)>
        Private m_SelectedClaimControlTab As ClaimControlTab
        <DataMember(Name:="SelectedClaimantTab", EmitDefaultValue:=False)>
        Private m_SelectedClaimantTab As ClaimantWebTab
        <DataMember(Name:="SelectedFeatureTab", EmitDefaultValue:=False)>
        Private m_SelectedFeatureTab As FeatureTab
        <DataMember(Name:="SelectedMedicalTab", EmitDefaultValue:=False)>
        Private m_SelectedMedicalTab As MedicalTab
        <DataMember(Name:="SelectedTransactionTab", EmitDefaultValue:=False)>
        Private m_SelectedTransactionTab As TransactionTab
        ''' <summary>
        ''' These arrays are dropped from the output when empty, and the hooks at the end of the
        ''' class put an empty array back in their place. Null entries inside a non-empty array are
        ''' not touched.
        ''' </summary>
        <DataMember(Name:="TreeViewExpandedNodes", EmitDefaultValue:=False)>
        Private m_TreeViewExpandedNodes As String()
        <DataMember(Name:="TreeViewCollapsedNodes", EmitDefaultValue:=False)>
        Private m_TreeViewCollapsedNodes As String()
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        ''' <summary>
        ''' The wire name is TreeData, not the field name. Renaming the field keeps the contract,
        ''' but changing the Name breaks any payload already stored.
        ''' </summary>
        <DataMember(Name:="TreeData", EmitDefaultValue:=False)>
        Protected m_DetailTreeData As DetailTreeData
        <DataMember(Name:="SelectedNodeValuePath", EmitDefaultValue:=False)>
        Protected m_SelectedNodeValuePath As String
        <DataMember(Name:="DisplayedClaimDetailControl", EmitDefaultValue:=False)>
        Private m_DisplayedClaimDetailControl As DetailControl
        ''' <summary>
        ''' These display numbers default to 0 and are omitted when 0, so a round trip cannot tell
        ''' an explicit 0 from one that was never set.
        ''' </summary>
        <DataMember(Name:="DisplayClaimControlId", EmitDefaultValue:=False)>
        Private m_DisplayClaimControlId As Integer
        <DataMember(Name:="DisplayClaimantNum", EmitDefaultValue:=False)>
        Private m_DisplayClaimantNum As Integer
        <DataMember(Name:="DisplayClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_DisplayClaimFeatureNum As Integer
        <DataMember(Name:="DisplayClaimTransactionNum", EmitDefaultValue:=False)>
        Private m_DisplayClaimTransactionNum As Integer
        <DataMember(Name:="Agency", EmitDefaultValue:=False)>
        Private m_Agency As ClaimEntity
        <DataMember(Name:="PolicyMessage", EmitDefaultValue:=False)>
        Private m_PolicyMessage As String
        <DataMember(Name:="PolicyStatus", EmitDefaultValue:=False)>
        Private m_PolicyStatus As String
        <DataMember(Name:="PolicyCharacteristics", EmitDefaultValue:=False)>
        Private m_PolicyCharacteristics As String
        <DataMember(Name:="PolicyMessageColor", EmitDefaultValue:=False)>
        Private m_PolicyMessageColor As Drawing.Color
        ''' <summary>
        ''' This is the only member here written even at its default value. The initializer of 1
        ''' runs only for objects created with New, because data-contract deserialization does not
        ''' run field initializers. Writing the value out every time means a stored 0 reads back as
        ''' 0 and a stored 1 as 1. If the member is missing from a payload, it comes back as 0, not
        ''' 1.
        ''' </summary>
        <DataMember(Name:="PolicyMessagePriorityTypeId", EmitDefaultValue:=True)>
        Private m_PolicyMessagePriorityTypeId As Integer = 1
        <DataMember(Name:="ClaimControl", EmitDefaultValue:=False)>
        Private m_ClaimControl As Claims.ClaimControl.ClaimControl
        <DataMember(Name:="LossAddress", EmitDefaultValue:=False)>
        Private m_LossAddress As Address
        <DataMember(Name:="ReportedBy", EmitDefaultValue:=False)>
        Private m_ReportedBy As ReportedBy
        <DataMember(Name:="Contact", EmitDefaultValue:=False)>
        Private m_Contact As Contact
        <DataMember(Name:="ClaimInsured1", EmitDefaultValue:=False)>
        Private m_ClaimInsured1 As ClaimControlInsured.ClaimControlInsured
        <DataMember(Name:="ClaimInsured2", EmitDefaultValue:=False)>
        Private m_ClaimInsured2 As ClaimControlInsured.ClaimControlInsured
        <DataMember(Name:="PoliceFire", EmitDefaultValue:=False)>
        Private m_PoliceFire As ClaimPoliceFire
        <DataMember(Name:="PersonnelData", EmitDefaultValue:=False)>
        Private m_PersonnelData As PersonnelData
        <DataMember(Name:="AOB", EmitDefaultValue:=False)>
        Private m_AOB As AOB
        <DataMember(Name:="TabSettings", EmitDefaultValue:=False)>
        Private m_TabSettings As LOBTabs
        ''' <summary>
        ''' This field carries a DataField attribute with the name "notifycount" in addition to its
        ''' DataMember. Its property stores values through SetFieldValue rather than by direct
        ''' assignment.
        ''' </summary>
        <DataField("notifycount", True), DataMember(Name:="NotifyUnderWriterCount", EmitDefaultValue:=False)>
        Protected m_NotifyUnderWriterCount As Integer
        <DataMember(Name:="FormsCount", EmitDefaultValue:=False)>
        Private m_FormsCount As Integer
        <DataMember(Name:="NoteCount", EmitDefaultValue:=False)>
        Private m_NoteCount As Integer
        <DataMember(Name:="NotesAllLevelsCount", EmitDefaultValue:=False)>
        Private m_NotesAllLevelsCount As Integer
        <DataMember(Name:="ISOTransmissionCount", EmitDefaultValue:=False)>
        Private m_ISOTransmissionCount As Integer
        <DataMember(Name:="DOICount", EmitDefaultValue:=False)>
        Private m_DOICount As Integer
        <DataMember(Name:="PriorLosses", EmitDefaultValue:=False)>
        Private m_PriorLosses As Boolean

        '** Sticky Note support data **
        <DataMember(Name:="StickyNoteUrgent", EmitDefaultValue:=False)>
        Protected m_StickyNoteUrgent As Boolean
        <DataMember(Name:="StickyNotesCount", EmitDefaultValue:=False)>
        Protected m_StickyNotesCount As Integer
        ''' <summary>
        ''' String.Empty here applies only to objects built with New. After deserialization these
        ''' fields can be Nothing, which is why OnDeserializedMethod sets them back to String.Empty.
        ''' </summary>
        <DataMember(Name:="StickyNoteTitle", EmitDefaultValue:=False)>
        Private m_StickyNoteTitle As String = String.Empty
        <DataMember(Name:="StickyNoteText", EmitDefaultValue:=False)>
        Private m_StickyNoteText As String = String.Empty

        ' ** Claimant Sticky Note Data **
        <DataMember(Name:="ClaimantStickyNotesCount", EmitDefaultValue:=False)>
        Protected m_ClaimantStickyNotesCount As Integer
        <DataMember(Name:="ClaimantStickyNoteTitle", EmitDefaultValue:=False)>
        Private m_ClaimantStickyNoteTitle As String = String.Empty
        <DataMember(Name:="ClaimantStickyNoteText", EmitDefaultValue:=False)>
        Private m_ClaimantStickyNoteText As String = String.Empty
        <DataMember(Name:="ClaimantStickyNoteUrgent", EmitDefaultValue:=False)>
        Protected m_ClaimantStickyNoteUrgent As Boolean

        ' ** Feature StickyNote data **
        <DataMember(Name:="FeatureStickyNotesCount", EmitDefaultValue:=False)>
        Protected m_FeatureStickyNotesCount As Integer
        <DataMember(Name:="FeatureStickyNoteTitle", EmitDefaultValue:=False)>
        Private m_FeatureStickyNoteTitle As String = String.Empty
        <DataMember(Name:="FeatureStickyNoteText", EmitDefaultValue:=False)>
        Private m_FeatureStickyNoteText As String = String.Empty
        <DataMember(Name:="FeatureStickyNoteUrgent", EmitDefaultValue:=False)>
        Protected m_FeatureStickyNoteUrgent As Boolean

        ' ** Transaction StickyNote data **
        <DataMember(Name:="TransactionStickyNotesCount", EmitDefaultValue:=False)>
        Protected m_TransactionStickyNotesCount As Integer
        <DataMember(Name:="TransactionStickyNoteTitle", EmitDefaultValue:=False)>
        Private m_TransactionStickyNoteTitle As String = String.Empty
        <DataMember(Name:="TransactionStickyNoteText", EmitDefaultValue:=False)>
        Private m_TransactionStickyNoteText As String = String.Empty
        <DataMember(Name:="TransactionStickyNoteUrgent", EmitDefaultValue:=False)>
        Protected m_TransactionStickyNoteUrgent As Boolean

        ''' <summary>
        ''' ClaimFormId and the other Protected fields can also be reached from derived classes and
        ''' from other parts of this partial class, so direct writes there skip the SetFieldValue
        ''' call made by the property.
        ''' </summary>
        <DataMember(Name:="ClaimFormId", EmitDefaultValue:=False)>
        Protected m_ClaimFormId As Integer
        <DataMember(Name:="CoverageCount", EmitDefaultValue:=False)>
        Private m_CoverageCount As Integer

        <DataMember(Name:="Financials", EmitDefaultValue:=False)>
        Protected m_Financials As Financials

        ''' <summary>
        ''' Like m_NotifyUnderWriterCount, this field has a DataField mapping, here "status_text",
        ''' and its property uses SetFieldValue. Its getter never returns Nothing.
        ''' </summary>
        <DataField("status_text", True), DataMember(Name:="StatusText", EmitDefaultValue:=False)>
        Protected m_StatusText As String

        ''' <summary>
        ''' The five previously-selected arrays are written as they are, including when they are
        ''' empty. Their getters replace Nothing with an empty array, so a missing member simply
        ''' reads as no selections.
        ''' </summary>
        <DataMember(Name:="PreviouslySelectedClaimants", EmitDefaultValue:=False)>
        Protected m_PreviouslySelectedClaimants As String()
        <DataMember(Name:="PreviouslySelectedVehicles", EmitDefaultValue:=False)>
        Protected m_PreviouslySelectedVehicles As String()
        <DataMember(Name:="PreviouslySelectedProperties", EmitDefaultValue:=False)>
        Protected m_PreviouslySelectedProperties As String()
        <DataMember(Name:="PreviouslySelectedAircrafts", EmitDefaultValue:=False)>
        Protected m_PreviouslySelectedAircrafts As String()
        <DataMember(Name:="PreviouslySelectedAirports", EmitDefaultValue:=False)>
        Protected m_PreviouslySelectedAirports As String()

        <DataMember(Name:="ShowCCR", EmitDefaultValue:=False)>
        Private m_ShowCCR As Boolean

        ''' <summary>
        ''' Set through SetFieldValue in its property and left out of the output while it is
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="ExternalFloodInfo", EmitDefaultValue:=False)>
        Protected m_ExternalFloodInfo As ExternalFloodInfo

        ''' <summary>
        ''' This description is one of the strings that the serialization hooks turn from blank to
        ''' Nothing and back.
        ''' </summary>
        <DataMember(Name:="ClaimControlEventStatusDescription", EmitDefaultValue:=False)>
        Private m_ClaimControlEventStatusDescription As String

        <DataMember(Name:="HasSubroFeatures", EmitDefaultValue:=False)>
        Private m_HasSubroFeatures As Boolean

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The setter goes through the base class SetFieldValue with the member name "Original" and
        ''' True, not by direct assignment. The getter returns the field unchanged, so it may be
        ''' Nothing.
        ''' </summary>
        Public Property Original As ClaimControlScreenData
            Get
                Return m_Original
            End Get
            Set(ByVal Value As ClaimControlScreenData)
                SetFieldValue(m_Original, Value, "Original", True)
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyId = Value
            End Set
        End Property

        Public Property EditingClaim As Boolean
            Get
                Return m_EditingClaim
            End Get
            Set(ByVal value As Boolean)
                m_EditingClaim = value
            End Set
        End Property

        Public Property VerifyingPolicy As Boolean
            Get
                Return m_VerifyingPolicy
            End Get
            Set(ByVal value As Boolean)
                m_VerifyingPolicy = value
            End Set
        End Property

        ''' <summary>
        ''' Reading this property can write to the field. Any value below 1, including the 0 left
        ''' when the member was missing from a payload, is replaced by ClaimControlTab.Main and
        ''' kept. For example, a stored value of -2 reads as Main, and the field then holds Main.
        ''' The setter accepts any value, so 0 is corrected only on the next read.
        ''' </summary>
        Public Property SelectedClaimControlTab As ClaimControlTab
            Get
                If m_SelectedClaimControlTab < 1 Then m_SelectedClaimControlTab = ClaimControlTab.Main
                Return m_SelectedClaimControlTab
            End Get
            Set(ByVal value As ClaimControlTab)
                m_SelectedClaimControlTab = value
            End Set
        End Property

        ''' <summary>
        ''' Works the same way as SelectedClaimControlTab: a stored value below 1 becomes
        ''' ClaimantWebTab.Main on read.
        ''' </summary>
        Public Property SelectedClaimantTab As ClaimantWebTab
            Get
                If m_SelectedClaimantTab < 1 Then m_SelectedClaimantTab = ClaimantWebTab.Main
                Return m_SelectedClaimantTab
            End Get
            Set(ByVal value As ClaimantWebTab)
                m_SelectedClaimantTab = value
            End Set
        End Property

        ''' <summary>
        ''' A stored value below 1 becomes FeatureTab.Main the first time it is read.
        ''' </summary>
        Public Property SelectedFeatureTab As FeatureTab
            Get
                If m_SelectedFeatureTab < 1 Then m_SelectedFeatureTab = FeatureTab.Main
                Return m_SelectedFeatureTab
            End Get
            Set(ByVal value As FeatureTab)
                m_SelectedFeatureTab = value
            End Set
        End Property

        ''' <summary>
        ''' The fallback here is MedicalTab.MedicalProvider, not a Main entry. A stored value below
        ''' 1 is replaced by it on read.
        ''' </summary>
        Public Property SelectedMedicalTab As MedicalTab
            Get
                If m_SelectedMedicalTab < 1 Then m_SelectedMedicalTab = MedicalTab.MedicalProvider
                Return m_SelectedMedicalTab
            End Get
            Set(ByVal value As MedicalTab)
                m_SelectedMedicalTab = value
            End Set
        End Property

        ''' <summary>
        ''' A stored value below 1 becomes TransactionTab.Main on read.
        ''' </summary>
        Public Property SelectedTransactionTab As TransactionTab
            Get
                If m_SelectedTransactionTab < 1 Then m_SelectedTransactionTab = TransactionTab.Main
                Return m_SelectedTransactionTab
            End Get
            Set(ByVal value As TransactionTab)
                m_SelectedTransactionTab = value
            End Set
        End Property

        ''' <summary>
        ''' Can return Nothing if a caller has set Nothing and no serialization or deserialization
        ''' has happened since. Only the hooks turn Nothing into an empty array.
        ''' </summary>
        Public Property TreeViewExpandedNodes As String()
            Get
                Return m_TreeViewExpandedNodes
            End Get
            Set(ByVal value As String())
                m_TreeViewExpandedNodes = value
            End Set
        End Property

        Public Property TreeViewCollapsedNodes As String()
            Get
                Return m_TreeViewCollapsedNodes
            End Get
            Set(ByVal value As String())
                m_TreeViewCollapsedNodes = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

        ''' <summary>
        ''' Creates an empty DetailTreeData on first read if none is set, so callers can use the
        ''' result without a null check. Setting Nothing only clears it until the next read.
        ''' </summary>
        Public Property TreeData As DetailTreeData
            Get
                If m_DetailTreeData Is Nothing Then
                    m_DetailTreeData = New DetailTreeData
                End If
                Return m_DetailTreeData
            End Get
            Set(ByVal value As DetailTreeData)
                m_DetailTreeData = value
            End Set
        End Property

        Public Property SelectedNodeValuePath As String
            Get
                Return m_SelectedNodeValuePath
            End Get
            Set(ByVal value As String)
                m_SelectedNodeValuePath = value
            End Set
        End Property

        Public Property DisplayedClaimDetailControl As DetailControl
            Get
                Return m_DisplayedClaimDetailControl
            End Get
            Set(ByVal value As DetailControl)
                m_DisplayedClaimDetailControl = value
            End Set
        End Property

        Public Property DisplayClaimControlId As Integer
            Get
                Return m_DisplayClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_DisplayClaimControlId = value
            End Set
        End Property

        Public Property DisplayClaimantNum As Integer
            Get
                Return m_DisplayClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_DisplayClaimantNum = value
            End Set
        End Property

        Public Property DisplayClaimFeatureNum As Integer
            Get
                Return m_DisplayClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_DisplayClaimFeatureNum = value
            End Set
        End Property

        Public Property DisplayClaimTransactionNum As Integer
            Get
                Return m_DisplayClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                m_DisplayClaimTransactionNum = value
            End Set
        End Property

        Public Property Agency As ClaimEntity
            Get
                Return m_Agency
            End Get
            Set(ByVal value As ClaimEntity)
                m_Agency = value
            End Set
        End Property

        Public Property PolicyMessage As String
            Get
                Return m_PolicyMessage
            End Get
            Set(ByVal value As String)
                m_PolicyMessage = value
            End Set
        End Property

        Public Property PolicyStatus As String
            Get
                Return m_PolicyStatus
            End Get
            Set(ByVal value As String)
                m_PolicyStatus = value
            End Set
        End Property

        Public Property PolicyCharacteristics As String
            Get
                Return m_PolicyCharacteristics
            End Get
            Set(ByVal value As String)
                m_PolicyCharacteristics = value
            End Set
        End Property

        Public Property PolicyMessageColor As Drawing.Color
            Get
                Return m_PolicyMessageColor
            End Get
            Set(ByVal value As Drawing.Color)
                m_PolicyMessageColor = value
            End Set
        End Property

        ''' <summary>
        ''' Returns whatever is stored. That is 1 for a new object, and whatever the payload held
        ''' after deserialization.
        ''' </summary>
        Public Property PolicyMessagePriorityTypeId As Integer
            Get
                Return m_PolicyMessagePriorityTypeId
            End Get
            Set(value As Integer)
                m_PolicyMessagePriorityTypeId = value
            End Set
        End Property

        Public Property ClaimControl As Claims.ClaimControl.ClaimControl
            Get
                Return m_ClaimControl
            End Get
            Set(ByVal value As Claims.ClaimControl.ClaimControl)
                m_ClaimControl = value
            End Set
        End Property

        Public Property LossAddress As Address
            Get
                Return m_LossAddress
            End Get
            Set(ByVal value As Address)
                m_LossAddress = value
            End Set
        End Property

        Public Property ReportedBy As ReportedBy
            Get
                Return m_ReportedBy
            End Get
            Set(ByVal value As ReportedBy)
                m_ReportedBy = value
            End Set
        End Property

        Public Property Contact As Contact
            Get
                Return m_Contact
            End Get
            Set(value As Contact)
                m_Contact = value
            End Set
        End Property

        Public Property ClaimInsured1 As ClaimControlInsured.ClaimControlInsured
            Get
                Return m_ClaimInsured1
            End Get
            Set(ByVal value As ClaimControlInsured.ClaimControlInsured)
                m_ClaimInsured1 = value
            End Set
        End Property

        Public Property ClaimInsured2 As ClaimControlInsured.ClaimControlInsured
            Get
                Return m_ClaimInsured2
            End Get
            Set(ByVal value As ClaimControlInsured.ClaimControlInsured)
                m_ClaimInsured2 = value
            End Set
        End Property

        Public Property PoliceFire As ClaimPoliceFire
            Get
                Return m_PoliceFire
            End Get
            Set(value As ClaimPoliceFire)
                m_PoliceFire = value
            End Set
        End Property

        Public Property PersonnelData As PersonnelData
            Get
                Return m_PersonnelData
            End Get
            Set(ByVal value As PersonnelData)
                m_PersonnelData = value
            End Set
        End Property

        ''' <summary>
        ''' None of the collection properties from here through Witnesses creates anything on read.
        ''' Each can be Nothing, and is left out of the output while it is Nothing, so callers must
        ''' check for Nothing before they loop.
        ''' </summary>
        <DataMember(Name:="TrackingTypes", EmitDefaultValue:=False)>
        Protected m_TrackingTypes As InsCollection(Of TrackingType)
        Public Property TrackingTypes As InsCollection(Of TrackingType)
            Get
                Return m_TrackingTypes
            End Get
            Set(ByVal value As InsCollection(Of TrackingType))
                m_TrackingTypes = value
            End Set
        End Property

        <DataMember(Name:="Vehicles", EmitDefaultValue:=False)>
        Protected m_Vehicles As InsCollection(Of ClaimControlVehicle)
        Public Property Vehicles As InsCollection(Of ClaimControlVehicle)
            Get
                Return m_Vehicles
            End Get
            Set(ByVal value As InsCollection(Of ClaimControlVehicle))
                m_Vehicles = value
            End Set
        End Property

        <DataMember(Name:="Aircrafts", EmitDefaultValue:=False)>
        Protected m_Aircrafts As InsCollection(Of ClaimControlAircraft)
        Public Property Aircrafts As InsCollection(Of ClaimControlAircraft)
            Get
                Return m_Aircrafts
            End Get
            Set(ByVal value As InsCollection(Of ClaimControlAircraft))
                m_Aircrafts = value
            End Set
        End Property

        <DataMember(Name:="Properties", EmitDefaultValue:=False)>
        Protected m_Properties As InsCollection(Of ClaimControlProperty)
        Public Property Properties As InsCollection(Of ClaimControlProperty)
            Get
                Return m_Properties
            End Get
            Set(ByVal value As InsCollection(Of ClaimControlProperty))
                m_Properties = value
            End Set
        End Property

        <DataMember(Name:="Airports", EmitDefaultValue:=False)>
        Protected m_Airports As InsCollection(Of ClaimControlAirport)
        Public Property Airports As InsCollection(Of ClaimControlAirport)
            Get
                Return m_Airports
            End Get
            Set(ByVal value As InsCollection(Of ClaimControlAirport))
                m_Airports = value
            End Set
        End Property

        ''' <summary>
        ''' The element type CCC is not in the class's KnownType list, unlike the other appraisal
        ''' element types.
        ''' </summary>
        <DataMember(Name:="CCCAppraisals", EmitDefaultValue:=False)>
        Protected m_CCCAppraisals As InsCollection(Of CCC)
        Public Property CCCAppraisals As InsCollection(Of CCC)
            Get
                Return m_CCCAppraisals
            End Get
            Set(ByVal value As InsCollection(Of CCC))
                m_CCCAppraisals = value
            End Set
        End Property

        <DataMember(Name:="XactwareAppraisals", EmitDefaultValue:=False)>
        Protected m_XactwareAppraisals As InsCollection(Of XactwareAppraisalEstimate)
        Public Property XactwareAppraisals As InsCollection(Of XactwareAppraisalEstimate)
            Get
                Return m_XactwareAppraisals
            End Get
            Set(ByVal value As InsCollection(Of XactwareAppraisalEstimate))
                m_XactwareAppraisals = value
            End Set
        End Property

        <DataMember(Name:="VehicleAppraisals", EmitDefaultValue:=False)>
        Protected m_VehicleAppraisals As InsCollection(Of ClaimControlVehicleAppraisal)
        Public Property VehicleAppraisals As InsCollection(Of ClaimControlVehicleAppraisal)
            Get
                Return m_VehicleAppraisals
            End Get
            Set(ByVal value As InsCollection(Of ClaimControlVehicleAppraisal))
                m_VehicleAppraisals = value
            End Set
        End Property

        <DataMember(Name:="AircraftAppraisals", EmitDefaultValue:=False)>
        Protected m_AircraftAppraisals As InsCollection(Of ClaimControlAircraftAppraisal)
        Public Property AircraftAppraisals As InsCollection(Of ClaimControlAircraftAppraisal)
            Get
                Return m_AircraftAppraisals
            End Get
            Set(ByVal value As InsCollection(Of ClaimControlAircraftAppraisal))
                m_AircraftAppraisals = value
            End Set
        End Property

        <DataMember(Name:="PropertyAppraisals", EmitDefaultValue:=False)>
        Protected m_PropertyAppraisals As InsCollection(Of ClaimControlPropertyAppraisal)
        Public Property PropertyAppraisals As InsCollection(Of ClaimControlPropertyAppraisal)
            Get
                Return m_PropertyAppraisals
            End Get
            Set(ByVal value As InsCollection(Of ClaimControlPropertyAppraisal))
                m_PropertyAppraisals = value
            End Set
        End Property

        <DataMember(Name:="AirportAppraisals", EmitDefaultValue:=False)>
        Protected m_AirportAppraisals As InsCollection(Of ClaimControlAirportAppraisal)
        Public Property AirportAppraisals As InsCollection(Of ClaimControlAirportAppraisal)
            Get
                Return m_AirportAppraisals
            End Get
            Set(ByVal value As InsCollection(Of ClaimControlAirportAppraisal))
                m_AirportAppraisals = value
            End Set
        End Property

        <DataMember(Name:="Witnesses", EmitDefaultValue:=False)>
        Protected m_Witnesses As InsCollection(Of WitnessList)
        Public Property Witnesses As InsCollection(Of WitnessList)
            Get
                Return m_Witnesses
            End Get
            Set(value As InsCollection(Of WitnessList))
                m_Witnesses = value
            End Set
        End Property

        <DataMember(Name:="Attachments", EmitDefaultValue:=False)>
        Protected m_Attachments As InsCollection(Of AttachListItem)
        ''' <summary>
        ''' The setter is written before the getter. The order makes no difference, and there is no
        ''' lazy creation here either.
        ''' </summary>
        Public Property Attachments As InsCollection(Of AttachListItem)
            Set(ByVal value As InsCollection(Of AttachListItem))
                m_Attachments = value
            End Set
            Get
                Return m_Attachments
            End Get
        End Property

        ''' <summary>
        ''' Creates an empty AOB on first read when none is set. An object that was never read keeps
        ''' the field as Nothing, so it is left out when serialized.
        ''' </summary>
        Public Property AOB As AOB
            Get
                If m_AOB Is Nothing Then m_AOB = New AOB
                Return m_AOB
            End Get
            Set(ByVal value As AOB)
                m_AOB = value
            End Set
        End Property

        ''' <summary>
        ''' Creates an empty LOBTabs on first read when none is set, just like AOB.
        ''' </summary>
        Public Property TabSettings As LOBTabs
            Get
                If m_TabSettings Is Nothing Then m_TabSettings = New LOBTabs
                Return m_TabSettings
            End Get
            Set(ByVal value As LOBTabs)
                m_TabSettings = value
            End Set
        End Property

        <DataMember(Name:="BifurcatedClaimsList", EmitDefaultValue:=False)>
        Protected m_BifurcatedClaimsList As InsCollection(Of BifurcatedClaim)
        Public Property BifurcatedClaimsList As InsCollection(Of BifurcatedClaim)
            Get
                Return m_BifurcatedClaimsList
            End Get
            Set(ByVal value As InsCollection(Of BifurcatedClaim))
                m_BifurcatedClaimsList = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the plain counters below it, this counter is stored through SetFieldValue, with
        ''' the member name and True.
        ''' </summary>
        Public Property NotifyUnderWriterCount As Integer
            Get
                Return m_NotifyUnderWriterCount
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NotifyUnderWriterCount, value, "NotifyUnderWriterCount", True)
            End Set
        End Property

        ''' <summary>
        ''' FormsCount through DOICount are plain counters with direct assignment. A value of 0 is
        ''' not written out and comes back as 0.
        ''' </summary>
        Public Property FormsCount As Integer
            Get
                Return m_FormsCount
            End Get
            Set(ByVal Value As Integer)
                m_FormsCount = Value
            End Set
        End Property

        Public Property NoteCount As Integer
            Get
                Return m_NoteCount
            End Get
            Set(ByVal Value As Integer)
                m_NoteCount = Value
            End Set
        End Property

        Public Property NotesAllLevelsCount As Integer
            Get
                Return m_NotesAllLevelsCount
            End Get
            Set(ByVal Value As Integer)
                m_NotesAllLevelsCount = Value
            End Set
        End Property

        Public Property ISOTransmissionCount As Integer
            Get
                Return m_ISOTransmissionCount
            End Get
            Set(ByVal Value As Integer)
                m_ISOTransmissionCount = Value
            End Set
        End Property

        Public Property DOICount As Integer
            Get
                Return m_DOICount
            End Get
            Set(ByVal Value As Integer)
                m_DOICount = Value
            End Set
        End Property

        Public Property PriorLosses As Boolean
            Get
                Return m_PriorLosses
            End Get
            Set(ByVal value As Boolean)
                m_PriorLosses = value
            End Set
        End Property

        ''' <summary>
        ''' In each sticky-note group, the urgent flag and the count go through SetFieldValue, while
        ''' the title and text below are assigned directly.
        ''' </summary>
        Public Property StickyNoteUrgent As Boolean
            Get
                Return m_StickyNoteUrgent
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_StickyNoteUrgent, Value, "StickyNoteUrgent", True)
            End Set
        End Property

        Public Property StickyNotesCount As Integer
            Get
                Return m_StickyNotesCount
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_StickyNotesCount, Value, "StickyNotesCount", True)
            End Set
        End Property

        ''' <summary>
        ''' Can hold Nothing right after a caller sets it. The serialization hooks turn both Nothing
        ''' and whitespace into String.Empty.
        ''' </summary>
        Public Property StickyNoteTitle As String
            Get
                Return m_StickyNoteTitle
            End Get
            Set(ByVal Value As String)
                m_StickyNoteTitle = Value
            End Set
        End Property

        Public Property StickyNoteText As String
            Get
                Return m_StickyNoteText
            End Get
            Set(ByVal Value As String)
                m_StickyNoteText = Value
            End Set
        End Property

        ''' <summary>
        ''' The claimant, feature and transaction sticky-note groups follow the same pattern as the
        ''' claim-level group: the count and urgent flag use SetFieldValue, and the title and text
        ''' use direct assignment.
        ''' </summary>
        Public Property ClaimantStickyNotesCount As Integer
            Get
                Return m_ClaimantStickyNotesCount
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimantStickyNotesCount, Value, "ClaimantStickyNotesCount", True)
            End Set
        End Property

        Public Property ClaimantStickyNoteTitle As String
            Get
                Return m_ClaimantStickyNoteTitle
            End Get
            Set(ByVal Value As String)
                m_ClaimantStickyNoteTitle = Value
            End Set
        End Property

        Public Property ClaimantStickyNoteText As String
            Get
                Return m_ClaimantStickyNoteText
            End Get
            Set(ByVal Value As String)
                m_ClaimantStickyNoteText = Value
            End Set
        End Property

        Public Property ClaimantStickyNoteUrgent As Boolean
            Get
                Return m_ClaimantStickyNoteUrgent
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_ClaimantStickyNoteUrgent, Value, "ClaimantStickyNoteUrgent", True)
            End Set
        End Property

        Public Property FeatureStickyNotesCount As Integer
            Get
                Return m_FeatureStickyNotesCount
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_FeatureStickyNotesCount, Value, "FeatureStickyNotesCount", True)
            End Set
        End Property

        Public Property FeatureStickyNoteTitle As String
            Get
                Return m_FeatureStickyNoteTitle
            End Get
            Set(ByVal Value As String)
                m_FeatureStickyNoteTitle = Value
            End Set
        End Property

        Public Property FeatureStickyNoteText As String
            Get
                Return m_FeatureStickyNoteText
            End Get
            Set(ByVal Value As String)
                m_FeatureStickyNoteText = Value
            End Set
        End Property

        Public Property FeatureStickyNoteUrgent As Boolean
            Get
                Return m_FeatureStickyNoteUrgent
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_FeatureStickyNoteUrgent, Value, "FeatureStickyNoteUrgent", True)
            End Set
        End Property

        Public Property TransactionStickyNotesCount As Integer
            Get
                Return m_TransactionStickyNotesCount
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_TransactionStickyNotesCount, Value, "TransactionStickyNotesCount", True)
            End Set
        End Property

        Public Property TransactionStickyNoteTitle As String
            Get
                Return m_TransactionStickyNoteTitle
            End Get
            Set(ByVal Value As String)
                m_TransactionStickyNoteTitle = Value
            End Set
        End Property

        Public Property TransactionStickyNoteText As String
            Get
                Return m_TransactionStickyNoteText
            End Get
            Set(ByVal Value As String)
                m_TransactionStickyNoteText = Value
            End Set
        End Property

        Public Property TransactionStickyNoteUrgent As Boolean
            Get
                Return m_TransactionStickyNoteUrgent
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_TransactionStickyNoteUrgent, Value, "TransactionStickyNoteUrgent", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored through SetFieldValue with the member name "ClaimFormId".
        ''' </summary>
        Public Property ClaimFormId As Integer
            Get
                Return m_ClaimFormId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimFormId, Value, "ClaimFormId", True)
            End Set
        End Property

        Public Property CoverageCount As Integer
            Get
                Return m_CoverageCount
            End Get
            Set(ByVal Value As Integer)
                m_CoverageCount = Value
            End Set
        End Property

        ''' <summary>
        ''' No lazy creation: this returns Nothing until a Financials object is assigned.
        ''' </summary>
        Public Property Financials As Financials
            Get
                Return m_Financials
            End Get
            Set(ByVal Value As Financials)
                m_Financials = Value
            End Set
        End Property

        ''' <summary>
        ''' Like Attachments, the setter comes first, and there is no lazy creation.
        ''' </summary>
        <DataMember(Name:="Activities", EmitDefaultValue:=False)>
        Protected m_Activities As InsCollection(Of ClaimActivity)
        Public Property Activities As InsCollection(Of ClaimActivity)
            Set(ByVal value As InsCollection(Of ClaimActivity))
                m_Activities = value
            End Set
            Get
                Return m_Activities
            End Get
        End Property

        ''' <summary>
        ''' Returns String.Empty for a Nothing field without writing to it. A blank value set here
        ''' is turned into Nothing during serialization and comes back as String.Empty.
        ''' </summary>
        Public Property StatusText As String
            Get
                Return If(m_StatusText Is Nothing, String.Empty, m_StatusText)
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_StatusText, Value, "StatusText", True)
            End Set
        End Property

        ''' <summary>
        ''' Replaces Nothing with an empty array on first read and keeps it. An assigned array is
        ''' stored as the same reference, so changes the caller makes to it show up here.
        ''' </summary>
        Public Property PreviouslySelectedClaimants As String()
            Get
                If m_PreviouslySelectedClaimants Is Nothing Then m_PreviouslySelectedClaimants = New String() {}
                Return m_PreviouslySelectedClaimants
            End Get
            Set(ByVal Value As String())
                m_PreviouslySelectedClaimants = Value
            End Set
        End Property

        Public Property PreviouslySelectedVehicles As String()
            Get
                If m_PreviouslySelectedVehicles Is Nothing Then m_PreviouslySelectedVehicles = New String() {}
                Return m_PreviouslySelectedVehicles
            End Get
            Set(ByVal Value As String())
                m_PreviouslySelectedVehicles = Value
            End Set
        End Property

        Public Property PreviouslySelectedProperties As String()
            Get
                If m_PreviouslySelectedProperties Is Nothing Then m_PreviouslySelectedProperties = New String() {}
                Return m_PreviouslySelectedProperties
            End Get
            Set(ByVal Value As String())
                m_PreviouslySelectedProperties = Value
            End Set
        End Property

        Public Property PreviouslySelectedAircrafts As String()
            Get
                If m_PreviouslySelectedAircrafts Is Nothing Then m_PreviouslySelectedAircrafts = New String() {}
                Return m_PreviouslySelectedAircrafts
            End Get
            Set(ByVal Value As String())
                m_PreviouslySelectedAircrafts = Value
            End Set
        End Property

        Public Property PreviouslySelectedAirports As String()
            Get
                If m_PreviouslySelectedAirports Is Nothing Then m_PreviouslySelectedAirports = New String() {}
                Return m_PreviouslySelectedAirports
            End Get
            Set(ByVal Value As String())
                m_PreviouslySelectedAirports = Value
            End Set
        End Property

        <DataMember(Name:="CoverageIssues", EmitDefaultValue:=False)>
        Protected m_CoverageIssues As InsCollection(Of ClaimCoverageIssue)
        Public Property CoverageIssues As InsCollection(Of ClaimCoverageIssue)
            Get
                Return m_CoverageIssues
            End Get
            Set(ByVal value As InsCollection(Of ClaimCoverageIssue))
                m_CoverageIssues = value
            End Set
        End Property

        ''' <summary>
        ''' A plain flag, written only when True.
        ''' </summary>
        Public Property ShowCCR As Boolean
            Get
                Return m_ShowCCR
            End Get
            Set(ByVal value As Boolean)
                m_ShowCCR = value
            End Set
        End Property

        ''' <summary>
        ''' Goes through SetFieldValue with the member name "ExternalFloodInfo". There is no lazy
        ''' creation.
        ''' </summary>
        Public Property ExternalFloodInfo As ExternalFloodInfo
            Get
                Return m_ExternalFloodInfo
            End Get
            Set(ByVal value As ExternalFloodInfo)
                SetFieldValue(m_ExternalFloodInfo, value, "ExternalFloodInfo", True)
            End Set
        End Property

        Public Property ClaimControlEventStatusDescription As String
            Get
                Return m_ClaimControlEventStatusDescription
            End Get
            Set(ByVal value As String)
                m_ClaimControlEventStatusDescription = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name spells "party" in lowercase, unlike the field name. The Name string is
        ''' what payloads must match.
        ''' </summary>
        <DataMember(Name:="ClaimFirstpartySubrogations", EmitDefaultValue:=False)>
        Protected m_ClaimFirstPartySubrogations As InsCollection(Of FirstPartySubrogation)
        ''' <summary>
        ''' The getter creates an empty collection when the field is Nothing, and the setter goes
        ''' through SetFieldValue. So after any read, this member is serialized as an empty
        ''' collection rather than left out.
        ''' </summary>
        Public Property ClaimFirstpartySubrogations As InsCollection(Of FirstPartySubrogation)
            Get
                If m_ClaimFirstPartySubrogations Is Nothing Then m_ClaimFirstPartySubrogations = New InsCollection(Of FirstPartySubrogation)
                Return m_ClaimFirstPartySubrogations
            End Get
            Set(ByVal value As InsCollection(Of FirstPartySubrogation))
                SetFieldValue(m_ClaimFirstPartySubrogations, value, "ClaimFirstpartySubrogations", True)
            End Set
        End Property

        ''' <summary>
        ''' A flag stored through SetFieldValue and written only when True.
        ''' </summary>
        Public Property HasSubroFeatures As Boolean
            Get
                Return m_HasSubroFeatures
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasSubroFeatures, value, "HasSubroFeatures", True)
            End Set
        End Property
#End Region

#Region " Custom Serialization "

        ''' <summary>
        ''' Runs before the object is written. Turning blank strings and empty arrays into Nothing
        ''' lets EmitDefaultValue False leave those members out of the output. PolicyCharacteristics
        ''' is not in the list, so it is written exactly as it is.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace also matches whitespace-only text. For example, "   " becomes
            ' Nothing here and is String.Empty after the round trip, so the spaces are not kept.
            If String.IsNullOrWhiteSpace(m_PolicyMessage) Then m_PolicyMessage = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyStatus) Then m_PolicyStatus = Nothing
            If String.IsNullOrWhiteSpace(m_StickyNoteTitle) Then m_StickyNoteTitle = Nothing
            If String.IsNullOrWhiteSpace(m_StickyNoteText) Then m_StickyNoteText = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimantStickyNoteTitle) Then m_ClaimantStickyNoteTitle = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimantStickyNoteText) Then m_ClaimantStickyNoteText = Nothing
            If String.IsNullOrWhiteSpace(m_FeatureStickyNoteTitle) Then m_FeatureStickyNoteTitle = Nothing
            If String.IsNullOrWhiteSpace(m_FeatureStickyNoteText) Then m_FeatureStickyNoteText = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionStickyNoteTitle) Then m_TransactionStickyNoteTitle = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionStickyNoteText) Then m_TransactionStickyNoteText = Nothing
            If String.IsNullOrWhiteSpace(m_StatusText) Then m_StatusText = Nothing
            ' Every string cleared above is set back by both later hooks. A field added to one
            ' list must also be added to the other two, or it will stay Nothing in memory after
            ' serializing.
            If String.IsNullOrWhiteSpace(m_ClaimControlEventStatusDescription) Then m_ClaimControlEventStatusDescription = Nothing

            '** Do not serialize an empty TreeViewNodes arrays. This will save space in the session state. When we nothing gets set to an empty array when they get deserialized.
            If m_TreeViewExpandedNodes IsNot Nothing AndAlso m_TreeViewExpandedNodes.Count = 0 Then m_TreeViewExpandedNodes = Nothing
            ' Only empty arrays are cleared. An array with entries, even blank ones, is written in
            ' full.
            If m_TreeViewCollapsedNodes IsNot Nothing AndAlso m_TreeViewCollapsedNodes.Count = 0 Then m_TreeViewCollapsedNodes = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing, on the same in-memory object, so the caller goes on using it with
        ''' empty values instead of Nothing. A side effect is that a string that was Nothing before
        ''' serializing, such as a PolicyMessage never assigned, is String.Empty afterwards.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            '** After serialization we will set the given fields back to blank **
            If m_PolicyMessage Is Nothing Then m_PolicyMessage = String.Empty
            ' Each line undoes one Nothing set in OnSerializingMethod, and also replaces a Nothing
            ' that was there before serializing started.
            If m_PolicyStatus Is Nothing Then m_PolicyStatus = String.Empty
            If m_StickyNoteTitle Is Nothing Then m_StickyNoteTitle = String.Empty
            If m_StickyNoteText Is Nothing Then m_StickyNoteText = String.Empty
            If m_ClaimantStickyNoteTitle Is Nothing Then m_ClaimantStickyNoteTitle = String.Empty
            If m_ClaimantStickyNoteText Is Nothing Then m_ClaimantStickyNoteText = String.Empty
            If m_FeatureStickyNoteTitle Is Nothing Then m_FeatureStickyNoteTitle = String.Empty
            If m_FeatureStickyNoteText Is Nothing Then m_FeatureStickyNoteText = String.Empty
            If m_TransactionStickyNoteTitle Is Nothing Then m_TransactionStickyNoteTitle = String.Empty
            If m_TransactionStickyNoteText Is Nothing Then m_TransactionStickyNoteText = String.Empty
            If m_StatusText Is Nothing Then m_StatusText = String.Empty
            If m_ClaimControlEventStatusDescription Is Nothing Then m_ClaimControlEventStatusDescription = String.Empty

            '** After serialization we need to re-init the expanded and collapsed nodes to be empty arrays rather than Nothing
            If m_TreeViewExpandedNodes Is Nothing Then m_TreeViewExpandedNodes = New String() {}
            ' After any serialization, both tree-node arrays are non-Nothing, even if they were
            ' Nothing before.
            If m_TreeViewCollapsedNodes Is Nothing Then m_TreeViewCollapsedNodes = New String() {}
        End Sub

        ''' <summary>
        ''' Runs after the object is read. Field initializers do not run on deserialization, and
        ''' members left out hold Nothing, so this restores the same empty defaults that a newly
        ''' built object has for these strings.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            '** On deserialization we will set the given fields to blank **
            If m_PolicyMessage Is Nothing Then m_PolicyMessage = String.Empty
            ' The two lists of strings match OnSerializedMethod, so the in-memory state after
            ' writing is the same as the state after reading for these fields.
            If m_PolicyStatus Is Nothing Then m_PolicyStatus = String.Empty
            If m_StickyNoteTitle Is Nothing Then m_StickyNoteTitle = String.Empty
            If m_StickyNoteText Is Nothing Then m_StickyNoteText = String.Empty
            If m_ClaimantStickyNoteTitle Is Nothing Then m_ClaimantStickyNoteTitle = String.Empty
            If m_ClaimantStickyNoteText Is Nothing Then m_ClaimantStickyNoteText = String.Empty
            If m_FeatureStickyNoteTitle Is Nothing Then m_FeatureStickyNoteTitle = String.Empty
            If m_FeatureStickyNoteText Is Nothing Then m_FeatureStickyNoteText = String.Empty
            If m_TransactionStickyNoteTitle Is Nothing Then m_TransactionStickyNoteTitle = String.Empty
            If m_TransactionStickyNoteText Is Nothing Then m_TransactionStickyNoteText = String.Empty
            If m_StatusText Is Nothing Then m_StatusText = String.Empty
            If m_ClaimControlEventStatusDescription Is Nothing Then m_ClaimControlEventStatusDescription = String.Empty

            '** On deserialization we need to re-init the expanded and collapsed nodes to be empty arrays rather than Nothing
            If m_TreeViewExpandedNodes Is Nothing Then m_TreeViewExpandedNodes = New String() {}
            ' Both tree-node arrays end up as non-Nothing empty arrays when they were left out of
            ' the payload, which matches how they were cleared before writing.
            If m_TreeViewCollapsedNodes Is Nothing Then m_TreeViewCollapsedNodes = New String() {}
        End Sub

#End Region

    End Class

End Namespace
