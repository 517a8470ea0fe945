' Defines the claim appraiser record. The inherited ClaimEntity attribute machinery maps it to a
' database table through the DataTable, Entity and DataField attributes, and data-contract
' serialization sends it under the contract name ClaimAppraiser. Scalar properties read their
' backing field directly and write through the inherited SetFieldValue, passing their own property
' name. The four collection properties create an empty collection the first time they are read.
' Three read-only properties merge the loss-type and tracking-type claim counts into one daily,
' weekly and monthly figure. Three serialization callbacks move six string fields between Nothing
' and String.Empty before and after each write and after each read, so whitespace-only values
' never appear in the serialized output.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Claims.AppEvents
Imports Diamond.Common.Objects.Claims.Feature
Imports System.Data.SqlTypes

Namespace Objects.Claims.Appraisal
    <Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute(Name:="ClaimAppraiser", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Diamond", "ClaimAppraiser", "claimappraiser_id", "claimappraiser_id")> _
    <Entity("ClaimAppraiserNameLink", "ClaimAppraiserAddressLink", "ClaimAppraiserPhoneLink", _
            "ClaimAppraiserEmailLink", True, False, False, False, False)> _
    <DataFieldMissing("Counties")> _
    <KnownType(GetType(AppraiserContact))> _
    Partial Public Class Appraiser
        Inherits ClaimEntity

        ''' <summary>
        ''' The key column claimappraiser_id matches the key named in the class DataTable attribute.
        ''' EmitDefaultValue False, used on this and every other DataMember here, means a member
        ''' holding its type's default (0, False, Nothing, Date.MinValue) is left out of the
        ''' serialized message. Such a member then arrives as that default on the receiving side.
        ''' </summary>
        <DataField("claimappraiser_id"), DataMember(Name:="AppraiserId", EmitDefaultValue:=False)> _
        Protected m_AppraiserId As Integer

        ''' <summary>
        ''' Column display_name is exposed to serialization as AutoAppraiserName. The DataField name
        ''' and the DataMember name are set independently, so renaming one does not change the
        ''' other, and each must stay in step with whatever reads it.
        ''' </summary>
        <DataField("display_name", True), DataMember(Name:="AutoAppraiserName", EmitDefaultValue:=False)> _
        Protected m_AutoAppraiserName As String

        <DataField("company_name", True), DataMember(Name:="CompanyName", EmitDefaultValue:=False)> _
        Protected m_CompanyName As String

        <DataField("xactanalysis_carrier_identifier", True), DataMember(Name:="XactAnalysisCarrierId", EmitDefaultValue:=False)> _
        Protected m_XactAnalysisCarrierId As Integer

        <DataField("mi_capability"), DataMember(Name:="MICapability", EmitDefaultValue:=False)> _
        Protected m_MICapability As Boolean

        <DataField("claimpayee_id"), DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPayeeId As Integer

        <DataField("useallcounties"), DataMember(Name:="UseAllCounties", EmitDefaultValue:=False)> _
        Protected m_UseAllCounties As Boolean

        <DataField("active"), DataMember(Name:="Active", EmitDefaultValue:=False)> _
        Protected m_Active As Boolean

        ''' <summary>
        ''' Counties has a DataMember but no DataField, and the class-level DataFieldMissing
        ''' attribute names it. It therefore travels in serialized messages without being bound by
        ''' this class to a column of the ClaimAppraiser table.
        ''' </summary>
        <DataMember(Name:="Counties", EmitDefaultValue:=False)> _
        Protected m_Counties As Int32()

        <DataField("claimassignmentlevel_id", True), DataMember(Name:="ClaimAssignmentLevelId", EmitDefaultValue:=False)> _
        Protected m_ClaimAssignmentLevelId As Integer

        ''' <summary>
        ''' Policies, ExternalAccountTypes and AssignedOpenClaims are Private, unlike the Protected
        ''' fields around them. Derived classes can only reach these three through their public
        ''' properties, and therefore only through SetFieldValue.
        ''' </summary>
        <DataField("policies"), DataMember(Name:="Policies", EmitDefaultValue:=False)> _
        Private m_Policies As String

        <DataField("external_account_types"), DataMember(Name:="ExternalAccountTypes", EmitDefaultValue:=False)> _
        Private m_ExternalAccountTypes As String

        ''' <summary>
        ''' The assigned_claims column surfaces as AssignedOpenClaims, another case where the column
        ''' name and the contract name differ.
        ''' </summary>
        <DataField("assigned_claims", True), DataMember(Name:="AssignedOpenClaims", EmitDefaultValue:=False)> _
        Private m_AssignedOpenClaims As Int32

        <DataField("week_days"), DataMember(Name:="WeekDays", EmitDefaultValue:=False)> _
        Protected m_WeekDays As Byte

        ''' <summary>
        ''' The day, week and month maximums are Decimal, the same type that ClaimsToday,
        ''' ClaimsThisWeek and ClaimsThisMonth return, so callers can compare a limit with its
        ''' counter without conversion.
        ''' </summary>
        <DataField("max_claims_per_day"), DataMember(Name:="MaxClaimsPerDay", EmitDefaultValue:=False)> _
        Protected m_MaxClaimsPerDay As Decimal

        <DataField("max_claims_per_week"), DataMember(Name:="MaxClaimsPerWeek", EmitDefaultValue:=False)> _
        Protected m_MaxClaimsPerWeek As Decimal

        <DataField("max_claims_per_month"), DataMember(Name:="MaxClaimsPerMonth", EmitDefaultValue:=False)> _
        Protected m_MaxClaimsPerMonth As Decimal

        ''' <summary>
        ''' LastClaimAssignedDate is a plain Date rather than InsDateTime. An unset value is
        ''' therefore Date.MinValue, and being the type default it is omitted from serialized
        ''' output.
        ''' </summary>
        <DataField("last_claim_assigned_date", True), DataMember(Name:="LastClaimAssignedDate", EmitDefaultValue:=False)> _
        Protected m_LastClaimAssignedDate As Date

        ''' <summary>
        ''' The loss-type block and the tracking-type block that follow hold parallel counts for
        ''' today, this week and this month. The ClaimsToday family reads the fields of both blocks
        ''' directly rather than through their properties.
        ''' </summary>
        <DataField("weighted_claimlosstype", True), DataMember(Name:="WeightedClaimLossType", EmitDefaultValue:=False)> _
        Protected m_WeightedClaimLossType As Decimal

        <DataField("loss_claims_today", True), DataMember(Name:="LossClaimsToday", EmitDefaultValue:=False)> _
            Protected m_LossClaimsToday As Decimal

        <DataField("loss_claims_this_week", True), DataMember(Name:="LossClaimsThisWeek", EmitDefaultValue:=False)> _
        Protected m_LossClaimsThisWeek As Decimal

        <DataField("loss_claims_this_month", True), DataMember(Name:="LossClaimsThisMonth", EmitDefaultValue:=False)> _
            Protected m_LossClaimsThisMonth As Decimal

        <DataField("weighted_claimtrackingType", True), DataMember(Name:="WeightedClaimTrackingType", EmitDefaultValue:=False)> _
        Protected m_WeightedClaimTrackingType As Decimal

        <DataField("trackingtype_claims_today", True), DataMember(Name:="TrackingTypeClaimsToday", EmitDefaultValue:=False)> _
            Protected m_TrackingTypeClaimsToday As Decimal

        <DataField("trackingtype_claims_this_week", True), DataMember(Name:="TrackingTypeClaimsThisWeek", EmitDefaultValue:=False)> _
        Protected m_TrackingTypeClaimsThisWeek As Decimal

        <DataField("trackingtype_claims_this_month", True), DataMember(Name:="TrackingTypeClaimsThisMonth", EmitDefaultValue:=False)> _
            Protected m_TrackingTypeClaimsThisMonth As Decimal

        ''' <summary>
        ''' ICCAuthorized holds the icc_authorized_yesno_id value as a Byte, not a Boolean, so it
        ''' can carry more than two values. A value of 0 is omitted when serialized.
        ''' </summary>
        <DataField("icc_authorized_yesno_id"), DataMember(Name:="ICCAuthorized", EmitDefaultValue:=False)> _
            Protected m_ICCAuthorized As Byte

        <DataField("fema_firm_flood_identifier"), DataMember(Name:="FEMAFloodId", EmitDefaultValue:=False)> _
            Protected m_FEMAFloodId As Int16

        <DataField("inactive_date"), DataMember(Name:="InactiveDate", EmitDefaultValue:=False)> _
        Protected m_InactiveDate As InsDateTime

        <DataField("is_w9_received"), DataMember(Name:="W9Received", EmitDefaultValue:=False)> _
        Protected m_W9Received As Boolean

        <DataField("is_flood_wrap"), DataMember(Name:="FloodWrap", EmitDefaultValue:=False)> _
        Protected m_FloodWrap As Boolean

        <DataField("xactanalysis_queue_identifier"), DataMember(Name:="XactAnalysisQueueId", EmitDefaultValue:=False)> _
        Protected m_XactAnalysisQueueId As String

        ''' <summary>
        ''' AssignmentCapacity is an Int32 kept separately from the Decimal per-period maximums
        ''' above. A capacity of 0 is not written to serialized output.
        ''' </summary>
        <DataField("assignment_capacity"), DataMember(Name:="AssignmentCapacity", EmitDefaultValue:=False)> _
        Protected m_AssignmentCapacity As Int32

        <DataField("appraiser_policy_number"), DataMember(Name:="AppraiserPolicyNumber", EmitDefaultValue:=False)> _
        Protected m_AppraiserPolicyNumber As String

        <DataField("appraiser_policy_effective_date"), DataMember(Name:="AppraiserPolicyEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_AppraiserPolicyEffectiveDate As InsDateTime

        <DataField("appraiser_policy_expiration_date"), DataMember(Name:="AppraiserPolicyExpirationDate", EmitDefaultValue:=False)> _
        Protected m_AppraiserPolicyExpirationDate As InsDateTime

        <DataField("ccc_appraiser_type_dscr"), DataMember(Name:="CCCAppraiserType", EmitDefaultValue:=False)> _
        Protected m_CCCAppraiserType As String

        <DataField("ccc_appraiser_code_dscr"), DataMember(Name:="CCCAppraiserCode", EmitDefaultValue:=False)> _
        Protected m_CCCAppraiserCode As String

        <DataField("ccc_indicator"), DataMember(Name:="CCCAppraiser", EmitDefaultValue:=False)> _
        Protected m_CCCAppraiser As Boolean

        ''' <summary>
        ''' The CCC fields from here down to CCCNotes have a DataMember but no DataField, so they
        ''' travel in serialized messages without being bound by this class to a column.
        ''' CCCDescription, CCCCapacityTimeframe and CCCNotes are also among the strings that the
        ''' serialization callbacks at the end of the class normalize.
        ''' </summary>
        <DataMember(Name:="CCCDescription", EmitDefaultValue:=False)> _
        Protected m_CCCDescription As String

        ''' <summary>
        ''' CCCDistance is the only Double in the class. A distance of exactly 0 counts as the
        ''' default and is left out of serialized output.
        ''' </summary>
        <DataMember(Name:="CCCDistance", EmitDefaultValue:=False)> _
        Protected m_CCCDistance As Double

        <DataMember(Name:="CCCClaimsAssigned", EmitDefaultValue:=False)> _
        Protected m_CCCClaimsAssigned As Integer

        <DataMember(Name:="CCCClaimsAllowed", EmitDefaultValue:=False)> _
        Protected m_CCCClaimsAllowed As Integer

        <DataMember(Name:="CCCCapacityTimeframe", EmitDefaultValue:=False)> _
            Protected m_CCCCapacityTimeframe As String

        <DataMember(Name:="CCCRatings", EmitDefaultValue:=False)> _
            Protected m_CCCRatings As Decimal

        <DataMember(Name:="CCCNotes", EmitDefaultValue:=False)> _
        Protected m_CCCNotes As String

        Public Property AppraiserId() As Integer
            Get
                Return m_AppraiserId
            End Get
            Set(ByVal Value As Integer)
                ' Every scalar setter passes the backing field, the new value, its own property
                ' name as a literal string, and True to SetFieldValue. Renaming a property does
                ' not update that string, so change it by hand and copy the same pattern when
                ' adding a member.
                SetFieldValue(m_AppraiserId, Value, "AppraiserId", True)
            End Set
        End Property

        Public Property AutoAppraiserName() As String
            Get
                Return m_AutoAppraiserName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_AutoAppraiserName, Value, "AutoAppraiserName", True)
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CompanyName, Value, "CompanyName", True)
            End Set
        End Property

        Public Property XactAnalysisCarrierId() As Integer
            Get
                Return m_XactAnalysisCarrierId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_XactAnalysisCarrierId, Value, "XactAnalysisCarrierId", True)
            End Set
        End Property

        Public Property MICapability() As Boolean
            Get
                Return m_MICapability
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_MICapability, Value, "MICapability", True)
            End Set
        End Property

        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimPayeeId, Value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Property UseAllCounties() As Boolean
            Get
                Return m_UseAllCounties
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_UseAllCounties, Value, "UseAllCounties", True)
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_Active, Value, "Active", True)
            End Set
        End Property

        Public Property Counties() As Int32()
            Get
                ' The array reference itself is returned, so a caller that changes its elements
                ' alters this object's counties without any call to SetFieldValue.
                Return m_Counties
            End Get
            Set(ByVal Value As Int32())
                SetFieldValue(m_Counties, Value, "Counties", True)
            End Set
        End Property

        ''' <summary>
        ''' ZipCodes is declared beside its property and has no DataField, so it is a serialized
        ''' child collection rather than a column of this table.
        ''' </summary>
        <DataMember(Name:="ZipCodes", EmitDefaultValue:=False)>
        Protected m_ZipCodes As InsCollection(Of AppraiserZip)
        Public Property ZipCodes() As InsCollection(Of AppraiserZip)
            Get
                ' Lazy creation means this getter never returns Nothing. Reading it once turns a
                ' Nothing field into an empty collection, which is no longer a default value and
                ' so is written during later serialization.
                If (m_ZipCodes Is Nothing) Then
                    m_ZipCodes = New InsCollection(Of AppraiserZip)
                End If
                Return m_ZipCodes
            End Get
            Set(ByVal Value As InsCollection(Of AppraiserZip))
                ' The ZipCodes and Contacts setters pass False as the last argument to
                ' SetFieldValue, where every scalar setter passes True.
                SetFieldValue(m_ZipCodes, Value, "ZipCodes", False)
            End Set
        End Property

        Public Property ClaimAssignmentLevelId() As Integer
            Get
                Return m_ClaimAssignmentLevelId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimAssignmentLevelId, Value, "ClaimAssignmentLevelId", True)
            End Set
        End Property
        Public Property Policies() As String
            Get
                Return m_Policies
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Policies, Value, "Policies", True)
            End Set
        End Property

        Public Property ExternalAccountTypes() As String
            Get
                Return m_ExternalAccountTypes
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ExternalAccountTypes, Value, "ExternalAccountTypes", True)
            End Set
        End Property

        Public Property AssignedOpenClaims() As Int32
            Get
                Return m_AssignedOpenClaims
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_AssignedOpenClaims, Value, "AssignedOpenClaims", True)
            End Set
        End Property

        ''' <summary>
        ''' AssignedFeatures, like Assignments, ZipCodes and Contacts, has no DataField and is
        ''' carried only by serialization.
        ''' </summary>
        <DataMember(Name:="AssignedFeatures", EmitDefaultValue:=False)>
        Protected m_AssignedFeatures As InsCollection(Of Feature.Feature)
        Public Property AssignedFeatures() As InsCollection(Of Feature.Feature)
            Get
                If (m_AssignedFeatures Is Nothing) Then
                    m_AssignedFeatures = New InsCollection(Of Feature.Feature)()
                End If
                Return m_AssignedFeatures
            End Get
            Set(ByVal value As InsCollection(Of Feature.Feature))
                ' This setter stores the value directly instead of calling SetFieldValue, so
                ' whatever that method does for the other properties does not happen here.
                ' Assigning Nothing is accepted, and the next read replaces it with a new empty
                ' collection.
                m_AssignedFeatures = value
            End Set
        End Property

        Public Property WeekDays() As Byte
            Get
                Return m_WeekDays
            End Get
            Set(ByVal Value As Byte)
                SetFieldValue(m_WeekDays, Value, "WeekDays", True)
            End Set
        End Property

        Public Property MaxClaimsPerDay() As Decimal
            Get
                Return m_MaxClaimsPerDay
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_MaxClaimsPerDay, Value, "MaxClaimsPerDay", True)
            End Set
        End Property

        Public Property MaxClaimsPerWeek() As Decimal
            Get
                Return m_MaxClaimsPerWeek
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_MaxClaimsPerWeek, Value, "MaxClaimsPerWeek", True)
            End Set
        End Property

        Public Property MaxClaimsPerMonth() As Decimal
            Get
                Return m_MaxClaimsPerMonth
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_MaxClaimsPerMonth, Value, "MaxClaimsPerMonth", True)
            End Set
        End Property

        <DataMember(Name:="Assignments", EmitDefaultValue:=False)>
        Protected m_Assignments As InsCollection(Of Assignment)
        Public Property Assignments() As InsCollection(Of Assignment)
            Get
                If (m_Assignments Is Nothing) Then
                    m_Assignments = New InsCollection(Of Assignment)
                End If
                Return m_Assignments
            End Get
            Set(ByVal Value As InsCollection(Of Assignment))
                ' As with AssignedFeatures, the value goes straight into the field without passing
                ' through SetFieldValue. A Nothing assigned here becomes an empty collection on
                ' the next read.
                m_Assignments = Value
            End Set
        End Property

        Public Property LastClaimAssignedDate() As Date
            Get
                Return m_LastClaimAssignedDate
            End Get
            Set(ByVal Value As Date)
                SetFieldValue(m_LastClaimAssignedDate, Value, "LastClaimAssignedDate", True)
            End Set
        End Property

        Public Property WeightedClaimLossType() As Decimal
            Get
                Return m_WeightedClaimLossType
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_WeightedClaimLossType, Value, "WeightedClaimLossType", True)
            End Set
        End Property

        Public ReadOnly Property ClaimsToday() As Decimal
            Get
                ' Returns the larger of the loss-type and tracking-type counts for today. With
                ' LossClaimsToday 3 and TrackingTypeClaimsToday 5 the result is 5, and with 4 and
                ' 2 it is 4. On a tie the loss-type value is returned, which is the same number.
                If (m_LossClaimsToday < m_TrackingTypeClaimsToday) Then
                    Return m_TrackingTypeClaimsToday
                Else
                    Return m_LossClaimsToday
                End If
            End Get
        End Property

        Public ReadOnly Property ClaimsThisWeek() As Decimal
            Get
                ' Same larger-of-two rule for the week: 10 loss-type and 12 tracking-type claims
                ' give 12.
                If (m_LossClaimsThisWeek < m_TrackingTypeClaimsThisWeek) Then
                    Return m_TrackingTypeClaimsThisWeek
                Else
                    Return m_LossClaimsThisWeek
                End If
            End Get
        End Property

        Public ReadOnly Property ClaimsThisMonth() As Decimal
            Get
                ' Same rule for the month. These three properties have no backing field or
                ' DataMember, so each read recomputes the value from the stored counts and the
                ' result itself is never serialized.
                If (m_LossClaimsThisMonth < m_TrackingTypeClaimsThisMonth) Then
                    Return m_TrackingTypeClaimsThisMonth
                Else
                    Return m_LossClaimsThisMonth
                End If
            End Get
        End Property

        Public Property LossClaimsToday() As Decimal
            Get
                Return m_LossClaimsToday
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_LossClaimsToday, Value, "LossClaimsToday", True)
            End Set
        End Property

        Public Property LossClaimsThisWeek() As Decimal
            Get
                Return m_LossClaimsThisWeek
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_LossClaimsThisWeek, Value, "LossClaimsThisWeek", True)
            End Set
        End Property

        Public Property LossClaimsThisMonth() As Decimal
            Get
                Return m_LossClaimsThisMonth
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_LossClaimsThisMonth, Value, "LossClaimsThisMonth", True)
            End Set
        End Property

        Public Property WeightedClaimTrackingType() As Decimal
            Get
                Return m_WeightedClaimTrackingType
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_WeightedClaimTrackingType, Value, "WeightedClaimTrackingType", True)
            End Set
        End Property

        Public Property TrackingTypeClaimsToday() As Decimal
            Get
                Return m_TrackingTypeClaimsToday
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_TrackingTypeClaimsToday, Value, "TrackingTypeClaimsToday", True)
            End Set
        End Property

        Public Property TrackingTypeClaimsThisWeek() As Decimal
            Get
                Return m_TrackingTypeClaimsThisWeek
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_TrackingTypeClaimsThisWeek, Value, "TrackingTypeClaimsThisWeek", True)
            End Set
        End Property

        Public Property TrackingTypeClaimsThisMonth() As Decimal
            Get
                Return m_TrackingTypeClaimsThisMonth
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_TrackingTypeClaimsThisMonth, Value, "TrackingTypeClaimsThisMonth", True)
            End Set
        End Property

        Public Property ICCAuthorized() As Byte
            Get
                Return m_ICCAuthorized
            End Get
            Set(ByVal Value As Byte)
                SetFieldValue(m_ICCAuthorized, Value, "ICCAuthorized", True)
            End Set
        End Property

        Public Property FEMAFloodId() As Int16
            Get
                Return m_FEMAFloodId
            End Get
            Set(ByVal Value As Int16)
                SetFieldValue(m_FEMAFloodId, Value, "FEMAFloodId", True)
            End Set
        End Property

        Public Property InactiveDate() As InsDateTime
            Get
                Return m_InactiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_InactiveDate, Value, "InactiveDate", True)
            End Set
        End Property

        Public Property W9Received() As Boolean
            Get
                Return m_W9Received
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_W9Received, Value, "W9Received", True)
            End Set
        End Property

        Public Property FloodWrap() As Boolean
            Get
                Return m_FloodWrap
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_FloodWrap, Value, "FloodWrap", True)
            End Set
        End Property

        Public Property XactAnalysisQueueId() As String
            Get
                Return m_XactAnalysisQueueId
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_XactAnalysisQueueId, Value, "XactAnalysisQueueId", True)
            End Set
        End Property

        Public Property AssignmentCapacity() As Int32
            Get
                Return m_AssignmentCapacity
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_AssignmentCapacity, Value, "AssignmentCapacity", True)
            End Set
        End Property

        Public Property AppraiserPolicyNumber() As String
            Get
                Return m_AppraiserPolicyNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_AppraiserPolicyNumber, Value, "AppraiserPolicyNumber", True)
            End Set
        End Property

        Public Property AppraiserPolicyEffectiveDate() As InsDateTime
            Get
                Return m_AppraiserPolicyEffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_AppraiserPolicyEffectiveDate, Value, "AppraiserPolicyEffectiveDate", True)
            End Set
        End Property

        Public Property AppraiserPolicyExpirationDate() As InsDateTime
            Get
                Return m_AppraiserPolicyExpirationDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_AppraiserPolicyExpirationDate, Value, "AppraiserPolicyExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Contacts holds AppraiserContact items, the type listed in the class KnownType attribute.
        ''' That attribute lets the data-contract serializer recognize AppraiserContact while
        ''' reading and writing this collection.
        ''' </summary>
        <DataMember(Name:="Contacts", EmitDefaultValue:=False)>
        Protected m_Contacts As InsCollection(Of AppraiserContact)
        Public Property Contacts() As InsCollection(Of AppraiserContact)
            Get
                If (m_Contacts Is Nothing) Then
                    m_Contacts = New InsCollection(Of AppraiserContact)
                End If
                Return m_Contacts
            End Get
            Set(ByVal Value As InsCollection(Of AppraiserContact))
                SetFieldValue(m_Contacts, Value, "Contacts", False)
            End Set
        End Property

        Public Property CCCAppraiserType() As String
            Get
                ' Until a serialization callback has run, this getter can return Nothing, unlike
                ' CCCAppraiserCode just below.
                Return m_CCCAppraiserType
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CCCAppraiserType, Value, "CCCAppraiserType", True)
            End Set
        End Property

        Public Property CCCAppraiserCode() As String
            Get
                ' A Nothing code is replaced with String.Empty and stored back, so callers never
                ' receive Nothing from this getter. That write goes directly to the field and does
                ' not pass through SetFieldValue.
                If (m_CCCAppraiserCode Is Nothing) Then
                    m_CCCAppraiserCode = String.Empty
                End If
                Return m_CCCAppraiserCode
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CCCAppraiserCode, Value, "CCCAppraiserCode", True)
            End Set
        End Property

        Public Property CCCAppraiser() As Boolean
            Get
                Return m_CCCAppraiser
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_CCCAppraiser, Value, "CCCAppraiser", True)
            End Set
        End Property

        Public Property CCCDescription() As String
            Get
                Return m_CCCDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CCCDescription, Value, "CCCDescription", True)
            End Set
        End Property

        Public Property CCCDistance() As Double
            Get
                Return m_CCCDistance
            End Get
            Set(ByVal Value As Double)
                SetFieldValue(m_CCCDistance, Value, "CCCDistance", True)
            End Set
        End Property

        Public Property CCCClaimsAssigned() As Integer
            Get
                Return m_CCCClaimsAssigned
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CCCClaimsAssigned, Value, "CCCClaimsAssigned", True)
            End Set
        End Property

        Public Property CCCClaimsAllowed() As Integer
            Get
                Return m_CCCClaimsAllowed
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CCCClaimsAllowed, Value, "CCCClaimsAllowed", True)
            End Set
        End Property

        Public Property CCCCapacityTimeframe() As String
            Get
                Return m_CCCCapacityTimeframe
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CCCCapacityTimeframe, Value, "CCCCapacityTimeframe", True)
            End Set
        End Property

        Public Property CCCRatings() As Decimal
            Get
                Return m_CCCRatings
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_CCCRatings, Value, "CCCRatings", True)
            End Set
        End Property

        Public Property CCCNotes() As String
            Get
                Return m_CCCNotes
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CCCNotes, Value, "CCCNotes", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the serializer writes this object. Each of the six strings that is
        ''' Nothing, empty or whitespace-only is set to Nothing, so EmitDefaultValue False leaves it
        ''' out of the output. For example, a CompanyName of three spaces is not written at all.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The same six fields appear in all three callbacks, so a string field that needs this
            ' treatment must be added to each of them.
            If (String.IsNullOrWhiteSpace(m_CompanyName)) Then
                m_CompanyName = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_CCCAppraiserType)) Then
                m_CCCAppraiserType = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_CCCAppraiserCode)) Then
                m_CCCAppraiserCode = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_CCCDescription)) Then
                m_CCCDescription = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_CCCCapacityTimeframe)) Then
                m_CCCCapacityTimeframe = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_CCCNotes)) Then
                m_CCCNotes = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after the write and puts String.Empty into each of the six fields that is Nothing,
        ''' so the sending object is not left holding Nothing. Whitespace-only text is not restored:
        ''' a CompanyName that was three spaces reads as an empty string afterwards.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_CompanyName Is Nothing) Then
                m_CompanyName = String.Empty
            End If

            If (m_CCCAppraiserType Is Nothing) Then
                m_CCCAppraiserType = String.Empty
            End If

            If (m_CCCAppraiserCode Is Nothing) Then
                m_CCCAppraiserCode = String.Empty
            End If

            If (m_CCCDescription Is Nothing) Then
                m_CCCDescription = String.Empty
            End If

            If (m_CCCCapacityTimeframe Is Nothing) Then
                m_CCCCapacityTimeframe = String.Empty
            End If

            If (m_CCCNotes Is Nothing) Then
                m_CCCNotes = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' Runs on the receiving side after all members are read. A string omitted from the message
        ''' is Nothing at this point, so each of the six fields is given String.Empty instead, which
        ''' matches what OnSerializedMethod leaves on the sender.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_CompanyName Is Nothing) Then
                m_CompanyName = String.Empty
            End If

            If (m_CCCAppraiserType Is Nothing) Then
                m_CCCAppraiserType = String.Empty
            End If

            If (m_CCCAppraiserCode Is Nothing) Then
                m_CCCAppraiserCode = String.Empty
            End If

            If (m_CCCDescription Is Nothing) Then
                m_CCCDescription = String.Empty
            End If

            If (m_CCCCapacityTimeframe Is Nothing) Then
                m_CCCCapacityTimeframe = String.Empty
            End If

            If (m_CCCNotes Is Nothing) Then
                m_CCCNotes = String.Empty
            End If
        End Sub
    End Class
End Namespace
