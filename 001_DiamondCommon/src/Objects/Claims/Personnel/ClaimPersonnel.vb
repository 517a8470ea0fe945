' Defines two serializable entities mapped to tables. ClaimPersonnel is a staff record carrying
' office, user, login, availability, capacity and workload data, and Office is a row linking a
' personnel id to an office id. Each mapped field has a DataField column and a DataMember name
' with EmitDefaultValue False, and most setters route through the inherited SetFieldValue with the
' property name. ClaimPersonnel's serialization hooks work as a pair around writing, with a third
' after reading: before writing, blank strings and empty core-hour dates become their nothing
' form, and after writing or reading they are turned back into empty strings and empty dates. The
' read-only ClaimsToday, ClaimsThisWeek and ClaimsThisMonth report the larger of two stored
' counts.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports System.ComponentModel
Imports Diamond.Common.Objects.Claims.Assignment
Imports Diamond.Common.Objects.Claims.Feature

Namespace Objects.Claims.Personnel
    <Serializable, DataContract(Name:="ClaimPersonnel", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("connection_company", "ClaimPersonnel", "claimpersonnel_id", "claimpersonnel_id")>
    Partial Public Class ClaimPersonnel : Inherits InsObject

#Region "Data Members"

        ''' <summary>
        ''' Maps the claimpersonnel_id column, the one named in the class's DataTable attribute. As
        ''' on every field in this class, EmitDefaultValue False means a value equal to its type
        ''' default (0, False, Nothing) is left out of the serialized output, and the receiver sees
        ''' that same default.
        ''' </summary>
        <DataField("claimpersonnel_id"), DataMember(name:="ClaimPersonnelId", EmitDefaultValue:=False)> _
        Protected m_ClaimPersonnelId As Integer

        <DataField("claimpersonneltype_id"), DataMember(name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPersonnelTypeId As Integer

        ''' <summary>
        ''' This field passes a second True argument to DataField, as do the display name, lookup
        ''' descriptions, reports-to user, open-claim count, login and workload fields below. Keep
        ''' that argument when copying these declarations, since it is what sets them apart from
        ''' plain columns such as claimoffice_id.
        ''' </summary>
        <DataField("claimassignmentlevel_id", True), DataMember(name:="ClaimAssignmentLevelId", EmitDefaultValue:=False)> _
        Protected m_ClaimAssignmentLevelId As Integer

        <DataField("claimoffice_id"), DataMember(name:="ClaimOfficeId", EmitDefaultValue:=False)> _
        Protected m_ClaimOfficeId As Integer

        <DataField("dscr"), DataMember(name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String

        <DataField("enabled"), DataMember(name:="Enabled", EmitDefaultValue:=False)> _
        Protected m_Enabled As Boolean

        <DataField("initials"), DataMember(name:="Initials", EmitDefaultValue:=False)> _
        Protected m_Initials As String

        ''' <summary>
        ''' A plain column, unlike ReportsToUsersId and the login fields, which carry the extra
        ''' DataField argument.
        ''' </summary>
        <DataField("users_id"), DataMember(name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer

        <DataField("claimadjustertype_id"), DataMember(name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimAdjusterTypeId As Integer

        ''' <summary>
        ''' The display name carries the extra DataField argument while Description and Initials do
        ''' not. All three are among the strings the serialization hooks normalize.
        ''' </summary>
        <DataField("display_name", True), DataMember(name:="DisplayName", EmitDefaultValue:=False)> _
        Protected m_DisplayName As String

        ''' <summary>
        ''' Unlike the earlier fields, the three lookup descriptions are Private, so subclasses must
        ''' use the properties, whose getters swap Nothing for an empty string.
        ''' </summary>
        <DataField("claimpersonneltypedscr", True), DataMember(name:="ClaimPersonnelTypeDescription", EmitDefaultValue:=False)> _
        Private m_ClaimPersonnelTypeDescription As String

        <DataField("claimofficedscr", True), DataMember(name:="ClaimOfficeDescription", EmitDefaultValue:=False)> _
        Private m_ClaimOfficeDescription As String

        <DataField("claimadjusterdscr", True), DataMember(name:="ClaimAdjusterTypeDescription", EmitDefaultValue:=False)> _
        Private m_ClaimAdjusterTypeDescription As String

        ''' <summary>
        ''' Two reports-to ids, one per personnel record and one per user, are stored independently;
        ''' nothing in this class keeps them consistent with each other.
        ''' </summary>
        <DataField("reports_to_claimpersonnel_id"), DataMember(name:="ReportsToClaimPersonnelId", EmitDefaultValue:=False)> _
        Private m_ReportsToClaimPersonnelId As Integer

        <DataField("reports_to_users_id", True), DataMember(name:="ReportsToUsersId", EmitDefaultValue:=False)> _
        Private m_ReportsToUsersId As Integer

        ''' <summary>
        ''' Stored as single strings with no parsing here. A whitespace-only value is sent as absent
        ''' and comes back as an empty string after a serialization round trip.
        ''' </summary>
        <DataField("policies"), DataMember(name:="Policies", EmitDefaultValue:=False)> _
        Private m_Policies As String

        <DataField("external_account_types"), DataMember(name:="ExternalAccountTypes", EmitDefaultValue:=False)> _
        Private m_ExternalAccountTypes As String

        ''' <summary>
        ''' The column is assigned_claims while the contract name is AssignedOpenClaims, so search
        ''' both names when tracing this value.
        ''' </summary>
        <DataField("assigned_claims", True), DataMember(name:="AssignedOpenClaims", EmitDefaultValue:=False)> _
        Private m_AssignedOpenClaims As Integer

        ''' <summary>
        ''' The e-mail, login name and login domain strings take part in the blank-to-Nothing and
        ''' Nothing-to-empty handling of the serialization hooks, like the other strings here.
        ''' </summary>
        <DataField("user_emailaddr", True), DataMember(name:="UserEmailAddr", EmitDefaultValue:=False)> _
        Private m_UserEmailAddr As String

        <DataField("login_name", True), DataMember(name:="LoginName", EmitDefaultValue:=False)> _
        Private m_LoginName As String

        <DataField("login_domain", True), DataMember(name:="LoginDomain", EmitDefaultValue:=False)> _
         Private m_LoginDomain As String

        <DataField("is_default_supervisor"), DataMember(name:="IsDefaultSupervisor", EmitDefaultValue:=False)>
        Protected m_IsDefaultSupervisor As Boolean

        ''' <summary>
        ''' ExternalPersonnelIdentifier is the last string handled by the serialization hooks. Like
        ''' the others, it reads back as an empty string rather than Nothing after a round trip.
        ''' </summary>
        <DataField("external_personnel_identifier"), DataMember(name:="ExternalPersonnelIdentifier", EmitDefaultValue:=False)>
        Protected m_ExternalPersonnelIdentifier As String

        ''' <summary>
        ''' Core hours are InsDateTime values and are the only two dates the serialization hooks
        ''' touch. The out-of-office dates below are not converted, so they are serialized in
        ''' whatever state they hold.
        ''' </summary>
        <DataField("core_hours_start"), DataMember(name:="CoreHoursStart", EmitDefaultValue:=False)>
        Protected m_CoreHoursStart As InsDateTime
        <DataField("core_hours_end"), DataMember(name:="CoreHoursEnd", EmitDefaultValue:=False)>
        Protected m_CoreHoursEnd As InsDateTime

        ''' <summary>
        ''' Held as one Byte, so any value from 0 to 255 is accepted; the setter does no range check
        ''' here.
        ''' </summary>
        <DataField("week_days"), DataMember(name:="WeekDays", EmitDefaultValue:=False)>
        Protected m_WeekDays As Byte

        ''' <summary>
        ''' The capacity limits are Decimal, the same type as the per-period counts further down, so
        ''' the two can be compared without conversion.
        ''' </summary>
        <DataField("max_claims_per_day"), DataMember(name:="MaxClaimsPerDay", EmitDefaultValue:=False)>
        Protected m_MaxClaimsPerDay As Decimal
        <DataField("max_claims_per_week"), DataMember(name:="MaxClaimsPerWeek", EmitDefaultValue:=False)>
        Protected m_MaxClaimsPerWeek As Decimal
        <DataField("max_claims_per_month"), DataMember(name:="MaxClaimsPerMonth", EmitDefaultValue:=False)>
        Protected m_MaxClaimsPerMonth As Decimal

        ''' <summary>
        ''' The out-of-office flag, the date-range flag and the two dates are stored independently,
        ''' and the setters do not require the start to precede the end.
        ''' </summary>
        <DataField("out_of_office"), DataMember(name:="OutOfOffice", EmitDefaultValue:=False)>
        Protected m_OutOfOffice As Boolean
        <DataField("out_of_office_date_range"), DataMember(name:="OutOfOfficeDateRange", EmitDefaultValue:=False)>
        Protected m_OutOfOfficeDateRange As Boolean
        <DataField("out_of_office_start_date"), DataMember(name:="OutOfOfficeStartDate", EmitDefaultValue:=False)>
        Protected m_OutOfOfficeStartDate As InsDateTime
        <DataField("out_of_office_end_date"), DataMember(name:="OutOfOfficeEndDate", EmitDefaultValue:=False)>
        Protected m_OutOfOfficeEndDate As InsDateTime

        ''' <summary>
        ''' A plain DateTime rather than InsDateTime, so its default is DateTime.MinValue, which
        ''' EmitDefaultValue False drops from the output.
        ''' </summary>
        <DataField("last_claim_assigned_date", True), DataMember(name:="LastClaimAssignedDate", EmitDefaultValue:=False)>
        Protected m_LastClaimAssignedDate As DateTime

        ''' <summary>
        ''' The loss and tracking-type counts for today, this week and this month are read in pairs
        ''' by ClaimsToday, ClaimsThisWeek and ClaimsThisMonth.
        ''' </summary>
        <DataField("weighted_claimlosstype", True), DataMember(name:="WeightedClaimLossType", EmitDefaultValue:=False)>
        Protected m_WeightedClaimLossType As Decimal

        <DataField("loss_claims_today", True), DataMember(name:="LossClaimsToday", EmitDefaultValue:=False)>
        Protected m_LossClaimsToday As Decimal

        <DataField("loss_claims_this_week", True), DataMember(name:="LossClaimsThisWeek", EmitDefaultValue:=False)>
        Protected m_LossClaimsThisWeek As Decimal

        <DataField("loss_claims_this_month", True), DataMember(name:="LossClaimsThisMonth", EmitDefaultValue:=False)>
        Protected m_LossClaimsThisMonth As Decimal

        ''' <summary>
        ''' The tracking-type counterpart of the weighted loss figure; its three period counts
        ''' mirror the loss counts above.
        ''' </summary>
        <DataField("weighted_claimtrackingType", True), DataMember(name:="WeightedClaimTrackingType", EmitDefaultValue:=False)>
        Protected m_WeightedClaimTrackingType As Decimal

        <DataField("trackingtype_claims_today", True), DataMember(name:="TrackingTypeClaimsToday", EmitDefaultValue:=False)>
        Protected m_TrackingTypeClaimsToday As Decimal

        <DataField("trackingtype_claims_this_week", True), DataMember(name:="TrackingTypeClaimsThisWeek", EmitDefaultValue:=False)>
        Protected m_TrackingTypeClaimsThisWeek As Decimal

        <DataField("trackingtype_claims_this_month", True), DataMember(name:="TrackingTypeClaimsThisMonth", EmitDefaultValue:=False)>
        Protected m_TrackingTypeClaimsThisMonth As Decimal

#End Region

#Region "Properties"
        Public Property ClaimPersonnelId() As Integer
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(value As Integer)
                ' Like every setter here except AssignedFeatures and Assignments, this passes the
                ' field, the new value, the property name and True to the inherited SetFieldValue
                ' rather than assigning the field itself.
                SetFieldValue(m_ClaimPersonnelId, value, NameOf(ClaimPersonnelId), True)
            End Set
        End Property
        Public Property ClaimPersonnelTypeId() As Integer
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPersonnelTypeId, value, NameOf(ClaimPersonnelTypeId), True)
            End Set
        End Property
        Public Property ClaimAssignmentLevelId() As Integer
            Get
                Return m_ClaimAssignmentLevelId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimAssignmentLevelId, value, NameOf(ClaimAssignmentLevelId), True)
            End Set
        End Property
        Public Property ClaimOfficeId() As Integer
            Get
                Return m_ClaimOfficeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimOfficeId, value, NameOf(ClaimOfficeId), True)
            End Set
        End Property
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, NameOf(Description), True)
            End Set
        End Property
        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Enabled, value, NameOf(Enabled), True)
            End Set
        End Property
        Public Property Initials() As String
            Get
                Return m_Initials
            End Get
            Set(value As String)
                SetFieldValue(m_Initials, value, NameOf(Initials), True)
            End Set
        End Property
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, NameOf(UsersId), True)
            End Set
        End Property
        Public Property ClaimAdjusterTypeId() As Integer
            Get
                Return m_ClaimAdjusterTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimAdjusterTypeId, value, NameOf(ClaimAdjusterTypeId), True)
            End Set
        End Property
        Public Property DisplayName() As String
            Get
                Return m_DisplayName
            End Get
            Set(value As String)
                SetFieldValue(m_DisplayName, value, NameOf(DisplayName), True)
            End Set
        End Property
        Public Property ClaimPersonnelTypeDescription() As String
            Get
                ' Replaces Nothing with an empty string and stores it, so a read changes the
                ' field. The OnSerializing hook turns it back to Nothing before writing.
                If (m_ClaimPersonnelTypeDescription Is Nothing) Then
                    m_ClaimPersonnelTypeDescription = String.Empty
                End If
                Return m_ClaimPersonnelTypeDescription
            End Get
            Set(value As String)
                ' The setter passes on whatever it is given, including Nothing; only the getter
                ' substitutes an empty string.
                SetFieldValue(m_ClaimPersonnelTypeDescription, value, NameOf(ClaimPersonnelTypeDescription), True)
            End Set
        End Property
        Public Property ClaimOfficeDescription() As String
            Get
                If (m_ClaimOfficeDescription Is Nothing) Then
                    m_ClaimOfficeDescription = String.Empty
                End If
                Return m_ClaimOfficeDescription
            End Get
            Set(value As String)
                SetFieldValue(m_ClaimOfficeDescription, value, NameOf(ClaimOfficeDescription), True)
            End Set
        End Property
        Public Property ClaimAdjusterTypeDescription() As String
            Get
                If (m_ClaimAdjusterTypeDescription Is Nothing) Then
                    m_ClaimAdjusterTypeDescription = String.Empty
                End If
                Return m_ClaimAdjusterTypeDescription
            End Get
            Set(value As String)
                SetFieldValue(m_ClaimAdjusterTypeDescription, value, NameOf(ClaimAdjusterTypeDescription), True)
            End Set
        End Property
        Public Property ReportsToClaimPersonnelId() As Integer
            Get
                Return m_ReportsToClaimPersonnelId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ReportsToClaimPersonnelId, value, NameOf(ReportsToClaimPersonnelId), True)
            End Set
        End Property
        Public Property ReportsToUsersId() As Integer
            Get
                Return m_ReportsToUsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ReportsToUsersId, value, NameOf(ReportsToUsersId), True)
            End Set
        End Property
        Public Property Policies() As String
            Get
                Return m_Policies
            End Get
            Set(value As String)
                SetFieldValue(m_Policies, value, NameOf(Policies), True)
            End Set
        End Property
        Public Property ExternalAccountTypes() As String
            Get
                Return m_ExternalAccountTypes
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalAccountTypes, value, NameOf(ExternalAccountTypes), True)
            End Set
        End Property
        Public Property AssignedOpenClaims() As Integer
            Get
                Return m_AssignedOpenClaims
            End Get
            Set(value As Integer)
                SetFieldValue(m_AssignedOpenClaims, value, NameOf(AssignedOpenClaims), True)
            End Set
        End Property
        ''' <summary>
        ''' Serialized but has no DataField, so it is not mapped to a column of the personnel table.
        ''' Feature is qualified by its namespace because the namespace and the class share that
        ''' name.
        ''' </summary>
        <DataMember(Name:="AssignedFeatures", EmitDefaultValue:=False)>
        Protected m_AssignedFeatures As InsCollection(Of Feature.Feature)
        Public Property AssignedFeatures() As InsCollection(Of Feature.Feature)
            Get
                ' Creates an empty collection on first read, so callers can add items without a
                ' null check.
                If (m_AssignedFeatures Is Nothing) Then
                    m_AssignedFeatures = New InsCollection(Of Feature.Feature)
                End If
                Return m_AssignedFeatures
            End Get
            Set(value As InsCollection(Of Feature.Feature))
                ' Assigns directly, bypassing SetFieldValue, so none of that method's work happens
                ' here. Assigning Nothing is accepted, and the next read replaces it with a new
                ' empty collection.
                m_AssignedFeatures = value
            End Set
        End Property
        Public Property UserEmailAddr() As String
            Get
                Return m_UserEmailAddr
            End Get
            Set(value As String)
                SetFieldValue(m_UserEmailAddr, value, NameOf(UserEmailAddr), True)
            End Set
        End Property
        Public Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set(value As String)
                SetFieldValue(m_LoginName, value, NameOf(LoginName), True)
            End Set
        End Property
        Public Property LoginDomain() As String
            Get
                Return m_LoginDomain
            End Get
            Set(value As String)
                SetFieldValue(m_LoginDomain, value, NameOf(LoginDomain), True)
            End Set
        End Property
        ''' <summary>
        ''' Like AssignedFeatures, this collection has no column mapping and is created on first
        ''' read, but its setter goes through SetFieldValue.
        ''' </summary>
        <DataMember(Name:="Phones", EmitDefaultValue:=False)>
        Protected m_Phones As InsCollection(Of Phone)
        Public Property Phones() As InsCollection(Of Phone)
            Get
                If m_Phones Is Nothing Then
                    m_Phones = New InsCollection(Of Phone)
                End If
                Return m_Phones
            End Get
            Set(value As InsCollection(Of Phone))
                ' Passing Nothing hands it to SetFieldValue; if the field ends up Nothing, the
                ' getter creates a new empty collection on the next read.
                SetFieldValue(m_Phones, value, NameOf(Phones), True)
            End Set
        End Property
        Public Property IsDefaultSupervisor() As Boolean
            Get
                Return m_IsDefaultSupervisor
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsDefaultSupervisor, value, NameOf(IsDefaultSupervisor), True)
            End Set
        End Property
        Public Property ExternalPersonnelIdentifier() As String
            Get
                Return m_ExternalPersonnelIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalPersonnelIdentifier, value, NameOf(ExternalPersonnelIdentifier), True)
            End Set
        End Property
        Public Property CoreHoursStart() As InsDateTime
            Get
                Return m_CoreHoursStart
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CoreHoursStart, value, NameOf(CoreHoursStart), True)
            End Set
        End Property
        Public Property CoreHoursEnd() As InsDateTime
            Get
                Return m_CoreHoursEnd
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CoreHoursEnd, value, NameOf(CoreHoursEnd), True)
            End Set
        End Property
        Public Property WeekDays() As Byte
            Get
                Return m_WeekDays
            End Get
            Set(value As Byte)
                SetFieldValue(m_WeekDays, value, NameOf(WeekDays), True)
            End Set
        End Property
        Public Property MaxClaimsPerDay() As Decimal
            Get
                Return m_MaxClaimsPerDay
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MaxClaimsPerDay, value, NameOf(MaxClaimsPerDay), True)
            End Set
        End Property
        Public Property MaxClaimsPerWeek() As Decimal
            Get
                Return m_MaxClaimsPerWeek
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MaxClaimsPerWeek, value, NameOf(MaxClaimsPerWeek), True)
            End Set
        End Property
        Public Property MaxClaimsPerMonth() As Decimal
            Get
                Return m_MaxClaimsPerMonth
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MaxClaimsPerMonth, value, NameOf(MaxClaimsPerMonth), True)
            End Set
        End Property
        Public Property OutOfOffice() As Boolean
            Get
                Return m_OutOfOffice
            End Get
            Set(value As Boolean)
                SetFieldValue(m_OutOfOffice, value, NameOf(OutOfOffice), True)
            End Set
        End Property
        Public Property OutOfOfficeDateRange() As Boolean
            Get
                Return m_OutOfOfficeDateRange
            End Get
            Set(value As Boolean)
                SetFieldValue(m_OutOfOfficeDateRange, value, NameOf(OutOfOfficeDateRange), True)
            End Set
        End Property
        Public Property OutOfOfficeStartDate() As InsDateTime
            Get
                Return m_OutOfOfficeStartDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_OutOfOfficeStartDate, value, NameOf(OutOfOfficeStartDate), True)
            End Set
        End Property
        Public Property OutOfOfficeEndDate() As InsDateTime
            Get
                Return m_OutOfOfficeEndDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_OutOfOfficeEndDate, value, NameOf(OutOfOfficeEndDate), True)
            End Set
        End Property
        ''' <summary>
        ''' Follows the AssignedFeatures pattern: serialized only, created empty on first read, and
        ''' set by direct assignment without SetFieldValue.
        ''' </summary>
        <DataMember(Name:="Assignments", EmitDefaultValue:=False)>
        Protected m_Assignments As InsCollection(Of Assignment)
        Public Property Assignments As InsCollection(Of Assignment)
            Get
                If m_Assignments Is Nothing Then
                    m_Assignments = New InsCollection(Of Assignment)
                End If
                Return m_Assignments
            End Get
            Set(value As InsCollection(Of Assignment))
                m_Assignments = value
            End Set
        End Property
        Public Property LastClaimAssignedDate() As DateTime
            Get
                Return m_LastClaimAssignedDate
            End Get
            Set(value As DateTime)
                SetFieldValue(m_LastClaimAssignedDate, value, NameOf(LastClaimAssignedDate), True)
            End Set
        End Property
        Public Property WeightedClaimLossType() As Decimal
            Get
                Return m_WeightedClaimLossType
            End Get
            Set(value As Decimal)
                SetFieldValue(m_WeightedClaimLossType, value, NameOf(WeightedClaimLossType), True)
            End Set
        End Property
        ''' <summary>
        ''' Returns the larger of the loss and tracking-type counts for today. With 3 loss claims
        ''' and 5 tracking-type claims it returns 5, and on a tie it returns the loss count, which
        ''' is the same number. It has no DataMember, so it is recomputed from the stored counts
        ''' after deserialization rather than sent.
        ''' </summary>
        Public ReadOnly Property ClaimsToday() As Decimal
            Get
                Return If(m_LossClaimsToday < m_TrackingTypeClaimsToday, m_TrackingTypeClaimsToday, m_LossClaimsToday)
            End Get
        End Property
        ''' <summary>
        ''' Applies the same larger-of-two rule to the weekly counts; for example, 12 loss and 9
        ''' tracking-type gives 12.
        ''' </summary>
        Public ReadOnly Property ClaimsThisWeek() As Decimal
            Get
                Return If(m_LossClaimsThisWeek < m_TrackingTypeClaimsThisWeek, m_TrackingTypeClaimsThisWeek, m_LossClaimsThisWeek)
            End Get
        End Property
        Public ReadOnly Property ClaimsThisMonth() As Decimal
            Get
                Return If(m_LossClaimsThisMonth < m_TrackingTypeClaimsThisMonth, m_TrackingTypeClaimsThisMonth, m_LossClaimsThisMonth)
            End Get
        End Property
        Public Property LossClaimsToday() As Decimal
            Get
                Return m_LossClaimsToday
            End Get
            Set(value As Decimal)
                SetFieldValue(m_LossClaimsToday, value, NameOf(LossClaimsToday), True)
            End Set
        End Property
        Public Property LossClaimsThisWeek() As Decimal
            Get
                Return m_LossClaimsThisWeek
            End Get
            Set(value As Decimal)
                SetFieldValue(m_LossClaimsThisWeek, value, NameOf(LossClaimsThisWeek), True)
            End Set
        End Property
        Public Property LossClaimsThisMonth() As Decimal
            Get
                Return m_LossClaimsThisMonth
            End Get
            Set(value As Decimal)
                SetFieldValue(m_LossClaimsThisMonth, value, NameOf(LossClaimsThisMonth), True)
            End Set
        End Property
        Public Property WeightedClaimTrackingType() As Decimal
            Get
                Return m_WeightedClaimTrackingType
            End Get
            Set(value As Decimal)
                SetFieldValue(m_WeightedClaimTrackingType, value, NameOf(WeightedClaimTrackingType), True)
            End Set
        End Property
        Public Property TrackingTypeClaimsToday() As Decimal
            Get
                Return m_TrackingTypeClaimsToday
            End Get
            Set(value As Decimal)
                SetFieldValue(m_TrackingTypeClaimsToday, value, NameOf(TrackingTypeClaimsToday), True)
            End Set
        End Property
        Public Property TrackingTypeClaimsThisWeek() As Decimal
            Get
                Return m_TrackingTypeClaimsThisWeek
            End Get
            Set(value As Decimal)
                SetFieldValue(m_TrackingTypeClaimsThisWeek, value, NameOf(TrackingTypeClaimsThisWeek), True)
            End Set
        End Property
        Public Property TrackingTypeClaimsThisMonth() As Decimal
            Get
                Return m_TrackingTypeClaimsThisMonth
            End Get
            Set(value As Decimal)
                SetFieldValue(m_TrackingTypeClaimsThisMonth, value, NameOf(TrackingTypeClaimsThisMonth), True)
            End Set
        End Property

#End Region

#Region "Serializing Handlers"

        ''' <summary>
        ''' Runs just before the serializer reads the fields. Blank or whitespace-only strings
        ''' become Nothing so EmitDefaultValue False leaves them out of the payload; for example,
        ''' Initials of two spaces is written as absent. It changes the live object, which is why
        ''' OnSerializedMethod must run afterwards to restore it.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_Initials) Then m_Initials = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimPersonnelTypeDescription) Then m_ClaimPersonnelTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimOfficeDescription) Then m_ClaimOfficeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimAdjusterTypeDescription) Then m_ClaimAdjusterTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_Policies) Then m_Policies = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalAccountTypes) Then m_ExternalAccountTypes = Nothing
            If String.IsNullOrWhiteSpace(m_UserEmailAddr) Then m_UserEmailAddr = Nothing
            If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
            If String.IsNullOrWhiteSpace(m_LoginDomain) Then m_LoginDomain = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalPersonnelIdentifier) Then m_ExternalPersonnelIdentifier = Nothing
            ' Empty core-hour values are switched to InsDateTime's nothing state before writing,
            ' the date counterpart of the string handling above.
            If m_CoreHoursStart.IsEmpty Then m_CoreHoursStart.SetToNothing
            If m_CoreHoursEnd.IsEmpty Then m_CoreHoursEnd.SetToNothing
        End Sub
        ''' <summary>
        ''' Runs after the object has been written and undoes OnSerializingMethod, turning Nothing
        ''' strings back into empty strings and nothing dates back to empty. The round trip is not
        ''' exact: Initials of two spaces became Nothing and now becomes an empty string, so the
        ''' spaces are lost on the sending object too.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            m_Description = If(m_Description, String.Empty)
            m_Initials = If(m_Initials, String.Empty)
            m_DisplayName = If(m_DisplayName, String.Empty)
            m_ClaimPersonnelTypeDescription = If(m_ClaimPersonnelTypeDescription, String.Empty)
            m_ClaimOfficeDescription = If(m_ClaimOfficeDescription, String.Empty)
            m_ClaimAdjusterTypeDescription = If(m_ClaimAdjusterTypeDescription, String.Empty)
            m_Policies = If(m_Policies, String.Empty)
            m_ExternalAccountTypes = If(m_ExternalAccountTypes, String.Empty)
            m_UserEmailAddr = If(m_UserEmailAddr, String.Empty)
            m_LoginName = If(m_LoginName, String.Empty)
            m_LoginDomain = If(m_LoginDomain, String.Empty)
            m_ExternalPersonnelIdentifier = If(m_ExternalPersonnelIdentifier, String.Empty)
            ' Only a nothing InsDateTime is converted back, so a core-hour value that was set
            ' beforehand is left as it was.
            If m_CoreHoursStart.IsNothing Then m_CoreHoursStart.SetToEmpty
            If m_CoreHoursEnd.IsNothing Then m_CoreHoursEnd.SetToEmpty
        End Sub
        ''' <summary>
        ''' Members left out of the payload arrive as Nothing, so the same normalization is applied
        ''' after reading. A ClaimPersonnel therefore exposes empty strings rather than Nothing for
        ''' these fields whether it was sent or received. A new string field needs a line in all
        ''' three hooks to keep this behavior.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            m_Description = If(m_Description, String.Empty)
            m_Initials = If(m_Initials, String.Empty)
            m_DisplayName = If(m_DisplayName, String.Empty)
            m_ClaimPersonnelTypeDescription = If(m_ClaimPersonnelTypeDescription, String.Empty)
            m_ClaimOfficeDescription = If(m_ClaimOfficeDescription, String.Empty)
            m_ClaimAdjusterTypeDescription = If(m_ClaimAdjusterTypeDescription, String.Empty)
            m_Policies = If(m_Policies, String.Empty)
            m_ExternalAccountTypes = If(m_ExternalAccountTypes, String.Empty)
            m_UserEmailAddr = If(m_UserEmailAddr, String.Empty)
            m_LoginName = If(m_LoginName, String.Empty)
            m_LoginDomain = If(m_LoginDomain, String.Empty)
            m_ExternalPersonnelIdentifier = If(m_ExternalPersonnelIdentifier, String.Empty)
            If m_CoreHoursStart.IsNothing Then m_CoreHoursStart.SetToEmpty
            If m_CoreHoursEnd.IsNothing Then m_CoreHoursEnd.SetToEmpty
        End Sub

#End Region
    End Class

    ''' <summary>
    ''' Office maps the ClaimPersonnelOffice table and links a personnel record to a claim office
    ''' through the ids below. It serializes under the contract name ClaimPersonnelOffice rather
    ''' than Office, and it has no serialization hooks, so its fields are written as they stand.
    ''' </summary>
    <Serializable, DataContract(Name:="ClaimPersonnelOffice", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("connection_company", "ClaimPersonnelOffice", "", "claimpersonneloffice_id")>
    Public Class Office : Inherits InsObject

#Region "Data Members"

        ''' <summary>
        ''' Maps claimpersonneloffice_id, the column named in the DataTable attribute.
        ''' </summary>
        <DataField("claimpersonneloffice_id"), DataMember(name:="ClaimPersonnelOfficeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPersonnelOfficeId As Integer

        ''' <summary>
        ''' The personnel id and office id together express the link; this class does not check that
        ''' either refers to an existing row.
        ''' </summary>
        <DataField("claimpersonnel_id"), DataMember(name:="ClaimPersonnelId", EmitDefaultValue:=False)> _
        Protected m_ClaimPersonnelId As Integer

        <DataField("claimoffice_id"), DataMember(name:="ClaimOfficeId", EmitDefaultValue:=False)> _
        Protected m_ClaimOfficeId As Integer

        ''' <summary>
        ''' Despite the property name, this field maps the claimadjustertype_id column and the
        ''' contract member ClaimAdjusterUserId. ClaimPersonnel maps the same column to
        ''' ClaimAdjusterTypeId.
        ''' </summary>
        <DataField("claimadjustertype_id"), DataMember(name:="ClaimAdjusterUserId", EmitDefaultValue:=False)> _
        Protected m_ClaimAdjusterUserId As Integer

        <DataField("enabled"), DataMember(name:="Enabled", EmitDefaultValue:=False)> _
        Protected m_Enabled As Boolean

#End Region

#Region "Properties"

        ''' <summary>
        ''' Every setter of Office passes through the inherited SetFieldValue, the same route that
        ''' ClaimPersonnel's column-backed fields use.
        ''' </summary>
        Public Property ClaimPersonnelOfficeId() As Integer
            Get
                Return m_ClaimPersonnelOfficeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPersonnelOfficeId, value, NameOf(ClaimPersonnelOfficeId), True)
            End Set
        End Property
        Public Property ClaimPersonnelId() As Integer
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPersonnelId, value, NameOf(ClaimPersonnelId), True)
            End Set
        End Property
        Public Property ClaimOfficeId() As Integer
            Get
                Return m_ClaimOfficeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimOfficeId, value, NameOf(ClaimOfficeId), True)
            End Set
        End Property
        Public Property ClaimAdjusterUserId() As Integer
            Get
                Return m_ClaimAdjusterUserId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimAdjusterUserId, value, NameOf(ClaimAdjusterUserId), True)
            End Set
        End Property
        ''' <summary>
        ''' Maps the enabled column, as ClaimPersonnel.Enabled does; a False value is omitted from
        ''' the serialized output.
        ''' </summary>
        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Enabled, value, NameOf(Enabled), True)
            End Set
        End Property

#End Region

    End Class


End Namespace
